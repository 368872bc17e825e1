-- DALRIVIO_Update_Load_UnitTrailerNo @LoadKey @UnitTrailerNo (FTrips: assign to unit; the program names
-- no procedure for this): the unit/trailer number, which the load lists show as the booking's
-- ("UnitTrailerNo"), is set on the load's booking.
DROP FUNCTION IF EXISTS dalrivio_update_load_unittrailerno CASCADE;
CREATE FUNCTION dalrivio_update_load_unittrailerno(loadkey integer, unittrailerno text)
RETURNS void
LANGUAGE sql AS $$
    UPDATE bookings b SET unit_trailer_no = unittrailerno
    FROM booking_items i JOIN loads l ON l.booking_item_key = i.booking_item_key
    WHERE i.booking_key = b.booking_key AND l.load_key = loadkey;
$$;
