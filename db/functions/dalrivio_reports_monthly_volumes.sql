-- DALRIVIO_Reports_Monthly_Volumes @Year (FFinancial "Yearly Summary"): one row, the kilos of the
-- current items of the bookings collected in each month of the year (by the booking's collect
-- date), and the year's total. Months without bookings show 0.
DROP FUNCTION IF EXISTS dalrivio_reports_monthly_volumes CASCADE;
CREATE FUNCTION dalrivio_reports_monthly_volumes(year integer)
RETURNS TABLE ("January" bigint, "February" bigint, "March" bigint, "April" bigint,
               "May" bigint, "June" bigint, "July" bigint, "August" bigint,
               "September" bigint, "October" bigint, "November" bigint, "December" bigint,
               "TotalVolume" bigint)
LANGUAGE sql STABLE AS $$
    SELECT coalesce(sum(w) FILTER (WHERE m = 1), 0), coalesce(sum(w) FILTER (WHERE m = 2), 0),
           coalesce(sum(w) FILTER (WHERE m = 3), 0), coalesce(sum(w) FILTER (WHERE m = 4), 0),
           coalesce(sum(w) FILTER (WHERE m = 5), 0), coalesce(sum(w) FILTER (WHERE m = 6), 0),
           coalesce(sum(w) FILTER (WHERE m = 7), 0), coalesce(sum(w) FILTER (WHERE m = 8), 0),
           coalesce(sum(w) FILTER (WHERE m = 9), 0), coalesce(sum(w) FILTER (WHERE m = 10), 0),
           coalesce(sum(w) FILTER (WHERE m = 11), 0), coalesce(sum(w) FILTER (WHERE m = 12), 0),
           coalesce(sum(w), 0)
    FROM (SELECT extract(month FROM b.collect_date)::integer AS m, i.weight::bigint AS w
          FROM bookings b
          JOIN booking_items i ON i.booking_key = b.booking_key AND i.entry_current
          WHERE b.entry_current
            AND extract(year FROM b.collect_date) = dalrivio_reports_monthly_volumes.year) months;
$$;
