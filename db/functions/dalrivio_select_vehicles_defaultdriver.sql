-- DALRIVIO_Select_Vehicles_DefaultDriver @VehicleKey (FFinancial.SelectDefaultDriver, which nothing
-- calls): the vehicle's default driver, with the FullName the driver lists show.
DROP FUNCTION IF EXISTS dalrivio_select_vehicles_defaultdriver CASCADE;
CREATE FUNCTION dalrivio_select_vehicles_defaultdriver(vehiclekey integer)
RETURNS TABLE ("VehicleKey" integer, "UserKey" integer, "DriverName" text)
LANGUAGE sql STABLE AS $$
    SELECT v.vehicle_key, u.user_key, trim(coalesce(u.first_name, '') || ' ' || coalesce(u.surname, ''))
    FROM vehicles v
    JOIN users u ON u.user_key = v.default_driver_key
    WHERE v.vehicle_key = dalrivio_select_vehicles_defaultdriver.vehiclekey;
$$;
