-- DALRIVIO_Insert_VehicleV2: FVehicle's Save in "Add" mode; returns the new VehicleKey. A virtual
-- vehicle comes with its description as @VehicleReg. New vehicles are active.
DROP FUNCTION IF EXISTS dalrivio_insert_vehiclev2 CASCADE;
CREATE FUNCTION dalrivio_insert_vehiclev2(vehiclereg text, vehiclemake text DEFAULT NULL,
    vehiclemodel text DEFAULT NULL, vehiclecolor text DEFAULT NULL, vehicleyear integer DEFAULT NULL,
    vehiclempg integer DEFAULT NULL, vehicletype integer DEFAULT NULL,
    defaultdriverkey integer DEFAULT NULL, comment text DEFAULT NULL, virtual boolean DEFAULT false)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO vehicles (vehicle_reg, vehicle_make, vehicle_model, vehicle_color, vehicle_year,
                          vehicle_mpg, vehicle_type_key, default_driver_key, comment, virtual)
    VALUES (vehiclereg, vehiclemake, vehiclemodel, vehiclecolor, vehicleyear, vehiclempg,
            vehicletype, defaultdriverkey, comment, coalesce(virtual, false))
    RETURNING vehicle_key;
$$;
