-- DALRIVIO_Select_Vehicles_List_Lookup (the vehicle lookups of FTripsAdd and FVehicleAssign): the
-- current vehicles, virtual ones too, by registration (vehicle 1, "none", left out).
DROP FUNCTION IF EXISTS dalrivio_select_vehicles_list_lookup CASCADE;
CREATE FUNCTION dalrivio_select_vehicles_list_lookup()
RETURNS TABLE ("VehicleKey" integer, "VehicleReg" text)
LANGUAGE sql STABLE AS $$
    SELECT v.vehicle_key, v.vehicle_reg
    FROM vehicles v
    WHERE v.vehicle_key <> 1 AND v.is_current
    ORDER BY v.vehicle_reg, v.vehicle_key;
$$;
