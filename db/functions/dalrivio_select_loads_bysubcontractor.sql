-- DALRIVIO_Select_Loads_BySubcontractor @FromDate @ToDate [@DirectoryKey] (FVehicleReport, a carrier):
-- the current loads collected on or after FromDate and before ToDate on third-party trips (vehicle 1,
-- as FTripsAdd saves them) of carrier DirectoryKey, or of every carrier. Name is the customer's.
DROP FUNCTION IF EXISTS dalrivio_select_loads_bysubcontractor CASCADE;
CREATE FUNCTION dalrivio_select_loads_bysubcontractor(fromdate timestamp, todate timestamp,
    directorykey integer DEFAULT NULL)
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
    WHERE l.entry_current AND t.entry_current AND t.vehicle_key = 1 AND t.haulier_key <> 1
      AND l.collect_date >= dalrivio_select_loads_bysubcontractor.fromdate::date
      AND l.collect_date < dalrivio_select_loads_bysubcontractor.todate::date
      AND (dalrivio_select_loads_bysubcontractor.directorykey IS NULL
           OR t.haulier_key = dalrivio_select_loads_bysubcontractor.directorykey)
    ORDER BY h.name, l.collect_date, l.load_key;
$$;
