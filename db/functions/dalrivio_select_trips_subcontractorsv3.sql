-- DALRIVIO_Select_Trips_SubContractorsV3 (FTrips' tree, "SUB CONTRACTORS"): the carriers of
-- third-party trips (vehicle 1, as FTripsAdd saves them), each once, with the count of their trips'
-- loads not yet delivered (status below 4). Carrier is the directory name.
DROP FUNCTION IF EXISTS dalrivio_select_trips_subcontractorsv3 CASCADE;
CREATE FUNCTION dalrivio_select_trips_subcontractorsv3()
RETURNS TABLE ("DirectoryKey" integer, "Carrier" text, "LoadsUnDelivered" integer)
LANGUAGE sql STABLE AS $$
    SELECT d.directory_key, d.name, count(l.load_key)::integer
    FROM trips t
    JOIN directory d ON d.directory_key = t.haulier_key
    LEFT JOIN loads l ON l.trip_key = t.trip_key AND l.entry_current AND l.status_key < 4
    WHERE t.entry_current AND t.trip_key <> 1 AND t.vehicle_key = 1 AND t.haulier_key <> 1
    GROUP BY d.directory_key, d.name
    ORDER BY d.name;
$$;
