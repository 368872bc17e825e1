-- DALRIVIO_Update_Trip_MobileStatus @TripKey @MobileStatus (FTrips: send trip to vehicle; the program
-- names no procedure for this, and there is no vehicle app to send to): the "MobileStatus" of the
-- trip's current loads (1: sent to the vehicle).
DROP FUNCTION IF EXISTS dalrivio_update_trip_mobilestatus CASCADE;
CREATE FUNCTION dalrivio_update_trip_mobilestatus(tripkey integer, mobilestatus integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE loads SET mobile_status = mobilestatus WHERE trip_key = tripkey AND entry_current;
$$;
