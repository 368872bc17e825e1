-- DALRIVIO_Update_Trip_Delete @TripKey (FVehicleReportTrips: delete, clean): the trip leaves the lists
-- (entry_current cleared; the row stays). The form deletes only trips with no loads.
DROP FUNCTION IF EXISTS dalrivio_update_trip_delete CASCADE;
CREATE FUNCTION dalrivio_update_trip_delete(tripkey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE trips SET entry_current = false WHERE trip_key = tripkey;
$$;
