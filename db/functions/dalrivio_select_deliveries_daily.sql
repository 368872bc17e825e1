-- DALRIVIO_Select_Deliveries_Daily @FromDate @ToDate (FDashboard, "Deliveries"): per deliver date
-- from FromDate to ToDate (both days included), the number of current loads to deliver that day;
-- cancelled loads (status 5) are left out. Days without loads have no row.
DROP FUNCTION IF EXISTS dalrivio_select_deliveries_daily CASCADE;
CREATE FUNCTION dalrivio_select_deliveries_daily(fromdate timestamp, todate timestamp)
RETURNS TABLE ("DeliverDate" date, "Count" integer)
LANGUAGE sql STABLE AS $$
    SELECT l.deliver_date, count(*)::integer
    FROM loads l
    JOIN booking_items i ON i.booking_item_key = l.booking_item_key
    JOIN bookings b ON b.booking_key = i.booking_key
    WHERE l.entry_current AND b.entry_current
      AND l.status_key <> 5
      AND l.deliver_date BETWEEN dalrivio_select_deliveries_daily.fromdate::date
                             AND dalrivio_select_deliveries_daily.todate::date
    GROUP BY l.deliver_date
    ORDER BY l.deliver_date;
$$;
