-- DALRIVIO_Select_Deliveries_Daily @FromDate @ToDate (FDashboard, "Deliveries"): per deliver date
-- from FromDate to ToDate (both days included), the number of current loads to deliver that day;
-- cancelled loads (status 5) are left out. Days without loads have no row.
DROP FUNCTION IF EXISTS dalrivio_select_deliveries_daily CASCADE;
CREATE FUNCTION dalrivio_select_deliveries_daily(fromdate timestamp, todate timestamp)
RETURNS TABLE ("DeliverDate" date, "Count" integer)
LANGUAGE sql STABLE AS $$
    SELECT * FROM dalrivio_delivery_counts(fromdate, todate, NULL);
$$;
