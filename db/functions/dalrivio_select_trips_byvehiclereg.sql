-- DALRIVIO_Select_Trips_ByVehicleReg @VehicleKey (FVehicleReportTrips, a vehicle): every current trip
-- of the vehicle, those with no loads too, newest first. TripStatus is the trip's status (1 open,
-- 3 complete); the counts and sums are over its current loads (LoadsDelivered: status 4), Revenue
-- is the sum of their rates; StartCollect/EndDeliver the first collection and last delivery.
DROP FUNCTION IF EXISTS dalrivio_select_trips_byvehiclereg CASCADE;
CREATE FUNCTION dalrivio_select_trips_byvehiclereg(vehiclekey integer)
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
    WHERE t.entry_current AND t.trip_key <> 1
      AND t.vehicle_key = dalrivio_select_trips_byvehiclereg.vehiclekey
    GROUP BY t.trip_key
    ORDER BY t.trip_start_date DESC NULLS LAST, t.trip_key DESC;
$$;
