-- DALRIVIO_Update_Load_AssignTrip @LoadKey @TripKey (FTrips: assign to a new or third-party trip,
-- paste onto a trip; the program names no procedure for this): the load goes on the trip; a load on
-- no trip (status 1) becomes assigned (2), a collected or delivered one keeps its status.
DROP FUNCTION IF EXISTS dalrivio_update_load_assigntrip CASCADE;
CREATE FUNCTION dalrivio_update_load_assigntrip(loadkey integer, tripkey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE loads SET trip_key = tripkey, status_key = CASE WHEN status_key = 1 THEN 2 ELSE status_key END
    WHERE load_key = loadkey;
$$;
