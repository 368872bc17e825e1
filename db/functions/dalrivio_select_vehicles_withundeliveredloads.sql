-- DALRIVIO_Select_Vehicles_WithUndeliveredLoads (FTrips' tree, "MY VEHICLES"): the company's own
-- current vehicles (not virtual; vehicle 1 "none" left out) with the count of their trips' loads
-- not yet delivered (status below 4). Vehicles with none are listed too (count 0).
DROP FUNCTION IF EXISTS dalrivio_select_vehicles_withundeliveredloads CASCADE;
CREATE FUNCTION dalrivio_select_vehicles_withundeliveredloads()
RETURNS TABLE ("VehicleKey" integer, "VehicleReg" text, "LoadsUnDelivered" integer)
LANGUAGE sql STABLE AS $$
    SELECT v.vehicle_key, v.vehicle_reg, count(l.load_key)::integer
    FROM vehicles v
    LEFT JOIN trips t ON t.vehicle_key = v.vehicle_key AND t.entry_current AND t.trip_key <> 1
    LEFT JOIN loads l ON l.trip_key = t.trip_key AND l.entry_current AND l.status_key < 4
    WHERE v.is_current AND NOT v.virtual AND v.vehicle_key <> 1
    GROUP BY v.vehicle_key, v.vehicle_reg
    ORDER BY v.vehicle_reg;
$$;
