-- DALRIVIO_Update_Booking_Delete @BookingKey: deletes a booking (FBookings' delete, after its
-- lines, loads and items): the row stays, marked not current, so no list shows it.
DROP FUNCTION IF EXISTS dalrivio_update_booking_delete CASCADE;
CREATE FUNCTION dalrivio_update_booking_delete(bookingkey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE bookings SET entry_current = false WHERE booking_key = dalrivio_update_booking_delete.bookingkey;
$$;
