-- DALRIVIO_Select_Booking_List_FromCustomerRef @CustomerReference (FBookings' find by customer
-- reference): the current bookings whose customer reference is that text, case and surrounding
-- spaces aside; the columns of DALRIVIO_Select_Booking_List.
DROP FUNCTION IF EXISTS dalrivio_select_booking_list_fromcustomerref CASCADE;
CREATE FUNCTION dalrivio_select_booking_list_fromcustomerref(customerreference text)
RETURNS SETOF dalrivio_select_booking_list_row
LANGUAGE sql STABLE AS $$
    SELECT * FROM dalrivio_select_booking_list() b
    WHERE upper(trim(b."CustomerReference")) = upper(trim(dalrivio_select_booking_list_fromcustomerref.customerreference))
    ORDER BY b."BookingKey" DESC;
$$;
