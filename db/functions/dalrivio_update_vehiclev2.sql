-- DALRIVIO_Update_VehicleV2: FVehicle's Save in "Edit" mode. @VehicleID is the VehicleKey; @Active
-- sets IsCurrent. Every field takes the value sent (none sent: NULL).
DROP FUNCTION IF EXISTS dalrivio_update_vehiclev2 CASCADE;
CREATE FUNCTION dalrivio_update_vehiclev2(vehicleid integer, vehiclereg text,
    vehiclemake text DEFAULT NULL, vehiclemodel text DEFAULT NULL, vehiclecolor text DEFAULT NULL,
    vehicleyear integer DEFAULT NULL, vehiclempg integer DEFAULT NULL,
    vehicletype integer DEFAULT NULL, defaultdriverkey integer DEFAULT NULL,
    comment text DEFAULT NULL, virtual boolean DEFAULT false, active boolean DEFAULT true)
RETURNS void
LANGUAGE sql AS $$
    UPDATE vehicles
    SET vehicle_reg = vehiclereg, vehicle_make = vehiclemake, vehicle_model = vehiclemodel,
        vehicle_color = vehiclecolor, vehicle_year = vehicleyear, vehicle_mpg = vehiclempg,
        vehicle_type_key = vehicletype, default_driver_key = defaultdriverkey,
        comment = dalrivio_update_vehiclev2.comment,
        virtual = coalesce(dalrivio_update_vehiclev2.virtual, false),
        is_current = coalesce(active, true)
    WHERE vehicle_key = vehicleid;
$$;
