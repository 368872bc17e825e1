-- DALRIVIO_Select_Deliveries_Delivered @FromDate @ToDate (FDashboard, "Delivered"): per deliver
-- date from FromDate to ToDate (both included), the current loads delivered (load status 4).
-- Days without such loads have no row.
DROP FUNCTION IF EXISTS dalrivio_select_deliveries_delivered CASCADE;
CREATE FUNCTION dalrivio_select_deliveries_delivered(fromdate timestamp, todate timestamp)
RETURNS TABLE ("DeliverDate" date, "Count" integer)
LANGUAGE sql STABLE AS $$
    SELECT l.deliver_date, count(*)::integer
    FROM loads l
    JOIN booking_items i ON i.booking_item_key = l.booking_item_key
    JOIN bookings b ON b.booking_key = i.booking_key
    WHERE l.entry_current AND b.entry_current
      AND l.status_key = 4
      AND l.deliver_date BETWEEN dalrivio_select_deliveries_delivered.fromdate::date
                             AND dalrivio_select_deliveries_delivered.todate::date
    GROUP BY l.deliver_date
    ORDER BY l.deliver_date;
$$;
