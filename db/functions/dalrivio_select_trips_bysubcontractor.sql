-- DALRIVIO_Select_Trips_BySubContractor @HaulierKey (FVehicleReportTrips, a carrier): every current
-- third-party trip (vehicle 1) of the carrier, those with no loads too, newest first; the columns
-- as DALRIVIO_Select_Trips_ByVehicleReg gives them.
DROP FUNCTION IF EXISTS dalrivio_select_trips_bysubcontractor CASCADE;
CREATE FUNCTION dalrivio_select_trips_bysubcontractor(haulierkey integer)
RETURNS TABLE ("TripStatus" integer, "TripKey" integer, "TotalLoads" integer, "LoadsDelivered" integer,
               "StartCollect" date, "EndDeliver" date, "Weight" integer, "Deck" numeric, "Cube" numeric,
               "Revenue" numeric)
LANGUAGE sql STABLE AS $$
    SELECT t.status_key, t.trip_key, count(l.load_key)::integer,
           count(l.load_key) FILTER (WHERE l.status_key = 4)::integer,
           min(l.collect_date), max(l.deliver_date), coalesce(sum(l.weight), 0)::integer,
           coalesce(sum(l.deck), 0), coalesce(sum(l.cube), 0), coalesce(sum(l.actual_rate), 0)
    FROM trips t
    LEFT JOIN loads l ON l.trip_key = t.trip_key AND l.entry_current
    WHERE t.entry_current AND t.trip_key <> 1 AND t.vehicle_key = 1
      AND t.haulier_key = dalrivio_select_trips_bysubcontractor.haulierkey
    GROUP BY t.trip_key
    ORDER BY t.trip_start_date DESC NULLS LAST, t.trip_key DESC;
$$;
