-- DALRIVIO_Select_Vehicle_Types: FVehicle's vehicle type lookup. Type 1 "N/A" is listed too: a
-- virtual vehicle is saved with the type the form shows as "N/A".
DROP FUNCTION IF EXISTS dalrivio_select_vehicle_types CASCADE;
CREATE FUNCTION dalrivio_select_vehicle_types()
RETURNS TABLE ("VehicleTypeKey" integer, "VehicleTypeDescription" text)
LANGUAGE sql STABLE AS $$
    SELECT vehicle_type_key, vehicle_type_description FROM vehicle_types ORDER BY vehicle_type_key;
$$;
