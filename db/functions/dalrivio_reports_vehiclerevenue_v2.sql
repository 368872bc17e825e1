-- DALRIVIO_Reports_VehicleRevenue_V2 [@VehicleKey] @FromDate @ToDate (FFinancial "Vehicle Revenue
-- (By Delivery Date)"): the current, not cancelled loads on trips of own vehicles (not vehicle 1,
-- the vehicle of third-party trips) delivered from @FromDate to @ToDate (by the load's deliver
-- date), one row per load with its rate, for one vehicle or all; the grid groups them by VehicleReg.
DROP FUNCTION IF EXISTS dalrivio_reports_vehiclerevenue_v2 CASCADE;
CREATE FUNCTION dalrivio_reports_vehiclerevenue_v2(fromdate timestamp, todate timestamp,
                                                   vehiclekey integer DEFAULT NULL)
RETURNS TABLE ("VehicleReg" text, "TripKey" integer, "DeliverDate" date, "CollectTown" text,
               "DeliverTown" text, "Customer" text, "ActualRate" numeric)
LANGUAGE sql STABLE AS $$
    SELECT v.vehicle_reg, t.trip_key, l.deliver_date, coalesce(l.collect_town, ''),
           coalesce(l.deliver_town, ''), coalesce(c.name, ''), l.actual_rate
    FROM loads l
    JOIN trips t ON t.trip_key = l.trip_key
    JOIN vehicles v ON v.vehicle_key = t.vehicle_key
    JOIN booking_items i ON i.booking_item_key = l.booking_item_key
    JOIN bookings b ON b.booking_key = i.booking_key
    LEFT JOIN directory c ON c.directory_key = b.customer_key
    WHERE l.entry_current AND l.status_key <> 5 AND t.entry_current AND t.vehicle_key <> 1
      AND l.deliver_date BETWEEN dalrivio_reports_vehiclerevenue_v2.fromdate
                             AND dalrivio_reports_vehiclerevenue_v2.todate
      AND (dalrivio_reports_vehiclerevenue_v2.vehiclekey IS NULL
           OR t.vehicle_key = dalrivio_reports_vehiclerevenue_v2.vehiclekey)
    ORDER BY v.vehicle_reg, l.deliver_date, t.trip_key, l.load_key;
$$;
