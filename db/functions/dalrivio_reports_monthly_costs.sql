-- DALRIVIO_Reports_Monthly_Costs @Year (FFinancial "Yearly Summary"): one row, the costs of the
-- current cost lines (type 2; stored negative, shown as positive amounts) of the bookings collected
-- in each month of the year (by the booking's collect date), and the year's total. Months without
-- any show 0.
DROP FUNCTION IF EXISTS dalrivio_reports_monthly_costs CASCADE;
CREATE FUNCTION dalrivio_reports_monthly_costs(year integer)
RETURNS TABLE ("January" numeric, "February" numeric, "March" numeric, "April" numeric,
               "May" numeric, "June" numeric, "July" numeric, "August" numeric,
               "September" numeric, "October" numeric, "November" numeric, "December" numeric,
               "TotalCosts" numeric)
LANGUAGE sql STABLE AS $$
    SELECT coalesce(sum(a) FILTER (WHERE m = 1), 0), coalesce(sum(a) FILTER (WHERE m = 2), 0),
           coalesce(sum(a) FILTER (WHERE m = 3), 0), coalesce(sum(a) FILTER (WHERE m = 4), 0),
           coalesce(sum(a) FILTER (WHERE m = 5), 0), coalesce(sum(a) FILTER (WHERE m = 6), 0),
           coalesce(sum(a) FILTER (WHERE m = 7), 0), coalesce(sum(a) FILTER (WHERE m = 8), 0),
           coalesce(sum(a) FILTER (WHERE m = 9), 0), coalesce(sum(a) FILTER (WHERE m = 10), 0),
           coalesce(sum(a) FILTER (WHERE m = 11), 0), coalesce(sum(a) FILTER (WHERE m = 12), 0),
           coalesce(sum(a), 0)
    FROM (SELECT extract(month FROM b.collect_date)::integer AS m, -cr.local_amount AS a
          FROM bookings b
          JOIN cost_revenue cr ON cr.booking_key = b.booking_key
          WHERE b.entry_current AND cr.entry_current AND cr.cost_revenue_type_key = 2
            AND extract(year FROM b.collect_date) = dalrivio_reports_monthly_costs.year) months;
$$;
