-- DALRIVIO_Select_Trips_WithUndeliveredLoads @TripStartDate @VehicleKey (FTrips' tree, a vehicle):
-- the vehicle's trips that start on or after TripStartDate, and older ones that still have loads
-- not delivered (status below 4), newest first. TotalLoads counts the trip's current loads;
-- Surname is the driver's.
DROP FUNCTION IF EXISTS dalrivio_select_trips_withundeliveredloads CASCADE;
CREATE FUNCTION dalrivio_select_trips_withundeliveredloads(tripstartdate timestamp, vehiclekey integer)
RETURNS TABLE ("TripKey" integer, "TripStartDate" date, "TotalLoads" integer, "LoadsUnDelivered" integer,
               "Surname" text)
LANGUAGE sql STABLE AS $$
    SELECT t.trip_key, t.trip_start_date, count(l.load_key)::integer,
           count(l.load_key) FILTER (WHERE l.status_key < 4)::integer, coalesce(u.surname, '')
    FROM trips t
    LEFT JOIN users u ON u.user_key = t.driver_key
    LEFT JOIN loads l ON l.trip_key = t.trip_key AND l.entry_current
    WHERE t.entry_current AND t.trip_key <> 1
      AND t.vehicle_key = dalrivio_select_trips_withundeliveredloads.vehiclekey
    GROUP BY t.trip_key, u.surname
    HAVING t.trip_start_date >= dalrivio_select_trips_withundeliveredloads.tripstartdate::date
        OR count(l.load_key) FILTER (WHERE l.status_key < 4) > 0
    ORDER BY t.trip_start_date DESC, t.trip_key DESC;
$$;
