-- DALRIVIO_Select_Vehicles_List_V2 [@IsCurrent]: the vehicles list of FVehicles, active or inactive
-- ones, or all of them when @IsCurrent is left out (the "ALL" filter). Vehicle 1 ("none") is left
-- out. DriverName is the default driver's FullName (FVehicle's driver lookup chooses by it), Mobile
-- the driver's mobile number.
DROP FUNCTION IF EXISTS dalrivio_select_vehicles_list_v2 CASCADE;
CREATE FUNCTION dalrivio_select_vehicles_list_v2(iscurrent boolean DEFAULT NULL)
RETURNS TABLE ("VehicleKey" integer, "VehicleReg" text, "VehicleMake" text, "VehicleModel" text,
               "VehicleTypeDescription" text, "VehicleColor" text, "VehicleYear" integer,
               "VehicleMPG" integer, "DriverName" text, "Mobile" text, "Comment" text,
               "Virtual" boolean, "IsCurrent" boolean)
LANGUAGE sql STABLE AS $$
    SELECT v.vehicle_key, v.vehicle_reg, v.vehicle_make, v.vehicle_model,
           t.vehicle_type_description, v.vehicle_color, v.vehicle_year, v.vehicle_mpg,
           nullif(trim(coalesce(u.first_name, '') || ' ' || coalesce(u.surname, '')), ''), u.mobile, v.comment,
           v.virtual, v.is_current
    FROM vehicles v
    LEFT JOIN vehicle_types t ON t.vehicle_type_key = v.vehicle_type_key
    LEFT JOIN users u ON u.user_key = v.default_driver_key
    WHERE v.vehicle_key <> 1 AND (iscurrent IS NULL OR v.is_current = iscurrent)
    ORDER BY v.vehicle_reg, v.vehicle_key;
$$;
