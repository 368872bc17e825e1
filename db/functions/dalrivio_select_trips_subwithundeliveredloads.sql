-- DALRIVIO_Select_Trips_SubWithUndeliveredLoads @TripStartDate @HaulierKey (FTrips' tree, a
-- carrier): the carrier's trips that start on or after TripStartDate, and older ones that still
-- have loads not delivered (status below 4), newest first, with their loads counted.
DROP FUNCTION IF EXISTS dalrivio_select_trips_subwithundeliveredloads CASCADE;
CREATE FUNCTION dalrivio_select_trips_subwithundeliveredloads(tripstartdate timestamp, haulierkey integer)
RETURNS TABLE ("TripKey" integer, "TripStartDate" date, "TotalLoads" integer, "LoadsUnDelivered" integer)
LANGUAGE sql STABLE AS $$
    SELECT t.trip_key, t.trip_start_date, count(l.load_key)::integer,
           count(l.load_key) FILTER (WHERE l.status_key < 4)::integer
    FROM trips t
    LEFT JOIN loads l ON l.trip_key = t.trip_key AND l.entry_current
    WHERE t.entry_current AND t.trip_key <> 1
      AND t.haulier_key = dalrivio_select_trips_subwithundeliveredloads.haulierkey
    GROUP BY t.trip_key
    HAVING t.trip_start_date >= dalrivio_select_trips_subwithundeliveredloads.tripstartdate::date
        OR count(l.load_key) FILTER (WHERE l.status_key < 4) > 0
    ORDER BY t.trip_start_date DESC, t.trip_key DESC;
$$;
