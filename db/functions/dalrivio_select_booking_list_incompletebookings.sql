-- DALRIVIO_Select_Booking_List_IncompleteBookings (FBookings' "Show Active Bookings"): the current
-- bookings not yet complete (status below 4); the columns of DALRIVIO_Select_Booking_List.
DROP FUNCTION IF EXISTS dalrivio_select_booking_list_incompletebookings CASCADE;
CREATE FUNCTION dalrivio_select_booking_list_incompletebookings()
RETURNS SETOF dalrivio_select_booking_list_row
LANGUAGE sql STABLE AS $$
    SELECT * FROM dalrivio_select_booking_list() b WHERE b."StatusKey" < 4
    ORDER BY b."BookingKey" DESC;
$$;
