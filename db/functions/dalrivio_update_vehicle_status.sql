-- DALRIVIO_Update_Vehicle_Status @VehicleKey @IsCurrent: FVehicles' Make Active / Make InActive.
DROP FUNCTION IF EXISTS dalrivio_update_vehicle_status CASCADE;
CREATE FUNCTION dalrivio_update_vehicle_status(vehiclekey integer, iscurrent boolean)
RETURNS void
LANGUAGE sql AS $$
    UPDATE vehicles SET is_current = iscurrent WHERE vehicle_key = vehiclekey;
$$;
