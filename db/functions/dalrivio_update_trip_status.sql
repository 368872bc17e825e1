-- DALRIVIO_Update_Trip_Status @TripKey @StatusKey (trip complete in FTrips and FVehicleReportTrips: 3).
DROP FUNCTION IF EXISTS dalrivio_update_trip_status CASCADE;
CREATE FUNCTION dalrivio_update_trip_status(tripkey integer, statuskey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE trips SET status_key = statuskey WHERE trip_key = tripkey;
$$;
