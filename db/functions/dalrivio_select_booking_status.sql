-- DALRIVIO_Select_Booking_Status @BookingKey (FBookings' delete): the booking's status; 4 (complete)
-- refuses the delete.
DROP FUNCTION IF EXISTS dalrivio_select_booking_status CASCADE;
CREATE FUNCTION dalrivio_select_booking_status(bookingkey integer)
RETURNS TABLE ("BookingKey" integer, "StatusKey" integer)
LANGUAGE sql STABLE AS $$
    SELECT b.booking_key, b.status_key FROM bookings b WHERE b.booking_key = dalrivio_select_booking_status.bookingkey;
$$;
