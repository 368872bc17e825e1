-- DALRIVIO_Update_Load_RemoveFromTrip @LoadKey (FTrips: remove from trip; the program names no
-- procedure for this): the load goes back on no trip (1), unassigned (status 1), not sent to a vehicle.
DROP FUNCTION IF EXISTS dalrivio_update_load_removefromtrip CASCADE;
CREATE FUNCTION dalrivio_update_load_removefromtrip(loadkey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE loads SET trip_key = 1, status_key = 1, mobile_status = 0 WHERE load_key = loadkey;
$$;
