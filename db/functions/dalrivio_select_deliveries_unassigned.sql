-- DALRIVIO_Select_Deliveries_UnAssigned @FromDate @ToDate (FDashboard, "Unassigned Deliveries"):
-- per deliver date from FromDate to ToDate (both included), the current loads on no trip yet
-- (load status 1). Days without such loads have no row.
DROP FUNCTION IF EXISTS dalrivio_select_deliveries_unassigned CASCADE;
CREATE FUNCTION dalrivio_select_deliveries_unassigned(fromdate timestamp, todate timestamp)
RETURNS TABLE ("DeliverDate" date, "Count" integer)
LANGUAGE sql STABLE AS $$
    SELECT * FROM dalrivio_delivery_counts(fromdate, todate, ARRAY[1]);
$$;
