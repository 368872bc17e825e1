-- DALRIVIO_Select_Loads_ByVehicleReg @FromDate @ToDate [@VehicleReg] [@DirectoryKey] (FVehicleReport,
-- a vehicle): the current loads collected on or after FromDate and before ToDate on the trips of own
-- vehicles (not vehicle 1, the vehicle of third-party trips) of haulier DirectoryKey (the company's
-- own key), of the vehicle with that registration or of all. Name is the customer's.
DROP FUNCTION IF EXISTS dalrivio_select_loads_byvehiclereg CASCADE;
CREATE FUNCTION dalrivio_select_loads_byvehiclereg(fromdate timestamp, todate timestamp,
    vehiclereg text DEFAULT NULL, directorykey integer DEFAULT NULL)
RETURNS TABLE ("CarrierName" text, "VehicleReg" text, "LoadKey" integer, "TripKey" integer, "Name" text,
               "CustomerReference" text, "CollectTown" text, "CollectDate" date, "DeliverTown" text,
               "DeliverDate" date, "Weight" integer, "Deck" numeric, "Cube" numeric, "ActualRate" numeric)
LANGUAGE sql STABLE AS $$
    SELECT h.name, v.vehicle_reg, l.load_key, t.trip_key, coalesce(c.name, ''),
           coalesce(b.customer_reference, ''), coalesce(l.collect_town, ''), l.collect_date,
           coalesce(l.deliver_town, ''), l.deliver_date, l.weight, l.deck, l.cube, l.actual_rate
    FROM loads l
    JOIN trips t ON t.trip_key = l.trip_key
    JOIN vehicles v ON v.vehicle_key = t.vehicle_key
    JOIN directory h ON h.directory_key = t.haulier_key
    JOIN booking_items i ON i.booking_item_key = l.booking_item_key
    JOIN bookings b ON b.booking_key = i.booking_key
    LEFT JOIN directory c ON c.directory_key = b.customer_key
    WHERE l.entry_current AND t.entry_current AND t.vehicle_key <> 1
      AND l.collect_date >= dalrivio_select_loads_byvehiclereg.fromdate::date
      AND l.collect_date < dalrivio_select_loads_byvehiclereg.todate::date
      AND (dalrivio_select_loads_byvehiclereg.vehiclereg IS NULL
           OR v.vehicle_reg = dalrivio_select_loads_byvehiclereg.vehiclereg)
      AND (dalrivio_select_loads_byvehiclereg.directorykey IS NULL
           OR t.haulier_key = dalrivio_select_loads_byvehiclereg.directorykey)
    ORDER BY v.vehicle_reg, l.collect_date, l.load_key;
$$;
