-- DALRIVIO_Select_Vehicles_List [@Virtual] [@VehicleReg]: the current vehicles by registration
-- (vehicle 1, "none", left out), only the virtual (1) or real (0) ones when @Virtual is given
-- (FFinancial's vehicle lookup sends 0), or the vehicle with that registration (FTripsAdd and
-- FVehicleAssign read its DriverName, the default driver's FullName as the driver lists show it).
DROP FUNCTION IF EXISTS dalrivio_select_vehicles_list CASCADE;
CREATE FUNCTION dalrivio_select_vehicles_list(virtual integer DEFAULT NULL, vehiclereg text DEFAULT NULL)
RETURNS TABLE ("VehicleKey" integer, "VehicleReg" text, "VehicleMake" text, "VehicleModel" text,
               "DriverKey" integer, "DriverName" text, "Virtual" boolean)
LANGUAGE sql STABLE AS $$
    SELECT v.vehicle_key, v.vehicle_reg, coalesce(v.vehicle_make, ''), coalesce(v.vehicle_model, ''),
           v.default_driver_key, trim(coalesce(u.first_name, '') || ' ' || coalesce(u.surname, '')),
           v.virtual
    FROM vehicles v
    LEFT JOIN users u ON u.user_key = v.default_driver_key
    WHERE v.vehicle_key <> 1 AND v.is_current
      AND (dalrivio_select_vehicles_list.virtual IS NULL
           OR v.virtual = (dalrivio_select_vehicles_list.virtual <> 0))
      AND (dalrivio_select_vehicles_list.vehiclereg IS NULL
           OR v.vehicle_reg = dalrivio_select_vehicles_list.vehiclereg)
    ORDER BY v.vehicle_reg, v.vehicle_key;
$$;
