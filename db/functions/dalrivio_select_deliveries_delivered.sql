-- DALRIVIO_Select_Deliveries_Delivered @FromDate @ToDate (FDashboard, "Delivered"): per deliver
-- date from FromDate to ToDate (both included), the current loads delivered (load status 4).
-- Days without such loads have no row.
DROP FUNCTION IF EXISTS dalrivio_select_deliveries_delivered CASCADE;
CREATE FUNCTION dalrivio_select_deliveries_delivered(fromdate timestamp, todate timestamp)
RETURNS TABLE ("DeliverDate" date, "Count" integer)
LANGUAGE sql STABLE AS $$
    SELECT * FROM dalrivio_delivery_counts(fromdate, todate, ARRAY[4]);
$$;
