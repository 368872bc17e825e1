-- DALRIVIO_Select_Vehicles_WithUndeliveredLoads (FTrips' tree, "MY VEHICLES"; no parameters): the
-- company's own current vehicles (not virtual, not vehicle 1) by registration, each with the number
-- of its trips' current loads not yet delivered (load status below 4).
DROP FUNCTION IF EXISTS dalrivio_select_vehicles_withundeliveredloads CASCADE;
CREATE FUNCTION dalrivio_select_vehicles_withundeliveredloads()
RETURNS TABLE ("VehicleKey" integer, "VehicleReg" text, "LoadsUnDelivered" integer)
LANGUAGE sql STABLE AS $$
    SELECT v.vehicle_key, v.vehicle_reg,
           (SELECT count(*)::integer FROM loads l JOIN trips t ON t.trip_key = l.trip_key
            WHERE t.vehicle_key = v.vehicle_key AND t.entry_current AND l.entry_current
              AND l.status_key < 4)
    FROM vehicles v
    WHERE v.is_current AND NOT v.virtual AND v.vehicle_key <> 1
    ORDER BY v.vehicle_reg;
$$;
