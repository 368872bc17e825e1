-- DALRIVIO_Select_Deliveries_UnDelivered @FromDate @ToDate (FDashboard, "Assigned - UnDelivered"):
-- per deliver date from FromDate to ToDate (both included), the current loads on a trip and not
-- yet delivered (load status 2 assigned or 3 collected). Days without such loads have no row.
DROP FUNCTION IF EXISTS dalrivio_select_deliveries_undelivered CASCADE;
CREATE FUNCTION dalrivio_select_deliveries_undelivered(fromdate timestamp, todate timestamp)
RETURNS TABLE ("DeliverDate" date, "Count" integer)
LANGUAGE sql STABLE AS $$
    SELECT * FROM dalrivio_delivery_counts(fromdate, todate, ARRAY[2, 3]);
$$;
