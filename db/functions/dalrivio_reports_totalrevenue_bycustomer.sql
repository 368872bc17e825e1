-- DALRIVIO_Reports_TotalRevenue_ByCustomer @FromDate @ToDate (FFinancial "Revenue/Costs"): per
-- customer of the booking, the sum of the current revenue lines (type 1, home-currency amount) of
-- the current bookings collected from @FromDate to @ToDate (by the booking's collect date), by name.
DROP FUNCTION IF EXISTS dalrivio_reports_totalrevenue_bycustomer CASCADE;
CREATE FUNCTION dalrivio_reports_totalrevenue_bycustomer(fromdate timestamp, todate timestamp)
RETURNS TABLE ("Name" text, "Revenue" numeric)
LANGUAGE sql STABLE AS $$
    SELECT d.name, sum(cr.local_amount)
    FROM cost_revenue cr
    JOIN bookings b ON b.booking_key = cr.booking_key
    JOIN directory d ON d.directory_key = b.customer_key
    WHERE cr.entry_current AND b.entry_current AND cr.cost_revenue_type_key = 1
      AND b.collect_date BETWEEN dalrivio_reports_totalrevenue_bycustomer.fromdate
                             AND dalrivio_reports_totalrevenue_bycustomer.todate
    GROUP BY d.directory_key, d.name
    ORDER BY d.name;
$$;
