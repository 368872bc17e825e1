-- DALRIVIO_Reports_TotalCosts_BySupplier @FromDate @ToDate (FFinancial "Revenue/Costs"): per
-- supplier of the line, the costs of the current cost lines (type 2; stored negative, shown as
-- positive amounts) of the current bookings collected from @FromDate to @ToDate (by the booking's
-- collect date), by name.
DROP FUNCTION IF EXISTS dalrivio_reports_totalcosts_bysupplier CASCADE;
CREATE FUNCTION dalrivio_reports_totalcosts_bysupplier(fromdate timestamp, todate timestamp)
RETURNS TABLE ("Name" text, "Costs" numeric)
LANGUAGE sql STABLE AS $$
    SELECT d.name, -sum(cr.local_amount)
    FROM cost_revenue cr
    JOIN bookings b ON b.booking_key = cr.booking_key
    JOIN directory d ON d.directory_key = cr.customer_supplier_key
    WHERE cr.entry_current AND b.entry_current AND cr.cost_revenue_type_key = 2
      AND b.collect_date BETWEEN dalrivio_reports_totalcosts_bysupplier.fromdate
                             AND dalrivio_reports_totalcosts_bysupplier.todate
    GROUP BY d.directory_key, d.name
    ORDER BY d.name;
$$;
