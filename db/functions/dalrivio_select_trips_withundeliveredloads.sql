-- DALRIVIO_Select_Trips_WithUndeliveredLoads @TripStartDate @VehicleKey (FTrips' tree, a vehicle's
-- trips): the vehicle's current trips starting on or after TripStartDate, newest first, with their
-- current loads (TotalLoads), those not yet delivered (LoadsUnDelivered, load status below 4) and the
-- driver's surname.
DROP FUNCTION IF EXISTS dalrivio_select_trips_withundeliveredloads CASCADE;
CREATE FUNCTION dalrivio_select_trips_withundeliveredloads(tripstartdate timestamp, vehiclekey integer)
RETURNS TABLE ("TripKey" integer, "TripStartDate" date, "TotalLoads" integer, "LoadsUnDelivered" integer,
               "Surname" text)
LANGUAGE sql STABLE AS $$
    SELECT t.trip_key, t.trip_start_date,
           (SELECT count(*)::integer FROM loads l WHERE l.trip_key = t.trip_key AND l.entry_current),
           (SELECT count(*)::integer FROM loads l WHERE l.trip_key = t.trip_key AND l.entry_current
              AND l.status_key < 4),
           coalesce(u.surname, '')
    FROM trips t
    LEFT JOIN users u ON u.user_key = t.driver_key
    WHERE t.entry_current
      AND t.vehicle_key = dalrivio_select_trips_withundeliveredloads.vehiclekey
      AND t.trip_start_date >= tripstartdate::date
    ORDER BY t.trip_start_date DESC, t.trip_key DESC;
$$;
