-- DALRIVIO_Insert_Trip [@HaulierKey] [@VehicleKey] [@DriverKey] [@TripStartDate] [@TripInstructions]
-- (FTripsAdd): a new open trip. An own trip comes with haulier 3 and the chosen vehicle and driver,
-- a third-party trip with the carrier and vehicle 1, driver 1; what is not sent is 1 ("none").
-- Returns the new TripKey.
DROP FUNCTION IF EXISTS dalrivio_insert_trip CASCADE;
CREATE FUNCTION dalrivio_insert_trip(haulierkey integer DEFAULT NULL, vehiclekey integer DEFAULT NULL,
    driverkey integer DEFAULT NULL, tripstartdate timestamp DEFAULT NULL, tripinstructions text DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO trips (haulier_key, vehicle_key, driver_key, trip_start_date, trip_instructions)
    VALUES (coalesce(haulierkey, 1), coalesce(vehiclekey, 1), coalesce(driverkey, 1), tripstartdate::date,
            tripinstructions)
    RETURNING trip_key;
$$;
