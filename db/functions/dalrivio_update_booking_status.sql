-- DALRIVIO_Update_Booking_Status @BookingKey @StatusKey: 2 once a new booking's item and load exist
-- (or a load is created), 3 when an authorised user opens a complete booking again. A status below
-- 4 also clears the complete flag, so the reopened booking loads unlocked and unticked.
DROP FUNCTION IF EXISTS dalrivio_update_booking_status CASCADE;
CREATE FUNCTION dalrivio_update_booking_status(bookingkey integer, statuskey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE bookings
    SET status_key = dalrivio_update_booking_status.statuskey,
        booking_complete = booking_complete AND dalrivio_update_booking_status.statuskey >= 4
    WHERE booking_key = dalrivio_update_booking_status.bookingkey;
$$;
