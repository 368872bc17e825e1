-- DALRIVIO_Select_Vehicles_ByType @VehicleType (FTrips' tree: 2 "MY ARTICS", 3 "MY RIGIDS",
-- 4 "MY VANS"): the own current vehicles of that type, with the count of their trips' loads not
-- yet delivered (status below 4).
DROP FUNCTION IF EXISTS dalrivio_select_vehicles_bytype CASCADE;
CREATE FUNCTION dalrivio_select_vehicles_bytype(vehicletype integer)
RETURNS TABLE ("VehicleKey" integer, "VehicleReg" text, "LoadsUnDelivered" integer)
LANGUAGE sql STABLE AS $$
    SELECT v.vehicle_key, v.vehicle_reg, count(l.load_key)::integer
    FROM vehicles v
    LEFT JOIN trips t ON t.vehicle_key = v.vehicle_key AND t.entry_current AND t.trip_key <> 1
    LEFT JOIN loads l ON l.trip_key = t.trip_key AND l.entry_current AND l.status_key < 4
    WHERE v.is_current AND NOT v.virtual AND v.vehicle_key <> 1
      AND v.vehicle_type_key = dalrivio_select_vehicles_bytype.vehicletype
    GROUP BY v.vehicle_key, v.vehicle_reg
    ORDER BY v.vehicle_reg;
$$;
