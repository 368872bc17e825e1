-- DALRIVIO_Select_Deliveries_UnDelivered_List @DeliverDate (FLoads): the current loads to deliver
-- on that day that are not delivered yet (status 1 unassigned, 2 assigned, 3 collected), by load.
-- LoadStatus is the load's status (FLoads refuses to deliver a status 1 load); ActualRate is
-- shown as the load rate.
DROP FUNCTION IF EXISTS dalrivio_select_deliveries_undelivered_list CASCADE;
CREATE FUNCTION dalrivio_select_deliveries_undelivered_list(deliverdate timestamp DEFAULT NULL)
RETURNS TABLE ("LoadStatus" integer, "BookingKey" integer, "LoadKey" integer, "CustomerName" text,
               "CollectName" text, "CollectTown" text, "CollectPostcode" text,
               "DeliverName" text, "DeliverTown" text, "DeliverPostcode" text,
               "Weight" integer, "ActualRate" numeric, "DeliverDate" date)
LANGUAGE sql STABLE AS $$
    SELECT l.status_key, b.booking_key, l.load_key, coalesce(c.name, ''),
           coalesce(l.collect_name, ''), coalesce(l.collect_town, ''), coalesce(l.collect_postcode, ''),
           coalesce(l.deliver_name, ''), coalesce(l.deliver_town, ''), coalesce(l.deliver_postcode, ''),
           l.weight, l.actual_rate, l.deliver_date
    FROM loads l
    JOIN booking_items i ON i.booking_item_key = l.booking_item_key
    JOIN bookings b ON b.booking_key = i.booking_key
    LEFT JOIN directory c ON c.directory_key = b.customer_key
    WHERE l.entry_current AND b.entry_current
      AND l.status_key IN (1, 2, 3)
      AND l.deliver_date = dalrivio_select_deliveries_undelivered_list.deliverdate::date
    ORDER BY l.load_key;
$$;
