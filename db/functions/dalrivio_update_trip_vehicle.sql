-- DALRIVIO_Update_Trip_Vehicle @TripKey [@VehicleKey] [@DriverKey] (FVehicleAssign): the trip's vehicle
-- and driver. With no vehicle chosen the trip keeps its own; with no driver it gets driver 1 ("none").
DROP FUNCTION IF EXISTS dalrivio_update_trip_vehicle CASCADE;
CREATE FUNCTION dalrivio_update_trip_vehicle(tripkey integer, vehiclekey integer DEFAULT NULL,
                                             driverkey integer DEFAULT NULL)
RETURNS void
LANGUAGE sql AS $$
    UPDATE trips SET vehicle_key = coalesce(vehiclekey, vehicle_key), driver_key = coalesce(driverkey, 1)
    WHERE trip_key = tripkey;
$$;
