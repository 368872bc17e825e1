-- DALRIVIO_Reports_Monthly_Bookings @Year (FFinancial "Yearly Summary"): one row, the number of
-- current bookings collected in each month of the year (by the booking's collect date), and the
-- year's total. Months without bookings show 0.
DROP FUNCTION IF EXISTS dalrivio_reports_monthly_bookings CASCADE;
CREATE FUNCTION dalrivio_reports_monthly_bookings(year integer)
RETURNS TABLE ("January" integer, "February" integer, "March" integer, "April" integer,
               "May" integer, "June" integer, "July" integer, "August" integer,
               "September" integer, "October" integer, "November" integer, "December" integer,
               "TotalBookings" integer)
LANGUAGE sql STABLE AS $$
    SELECT count(*) FILTER (WHERE m = 1)::integer, count(*) FILTER (WHERE m = 2)::integer,
           count(*) FILTER (WHERE m = 3)::integer, count(*) FILTER (WHERE m = 4)::integer,
           count(*) FILTER (WHERE m = 5)::integer, count(*) FILTER (WHERE m = 6)::integer,
           count(*) FILTER (WHERE m = 7)::integer, count(*) FILTER (WHERE m = 8)::integer,
           count(*) FILTER (WHERE m = 9)::integer, count(*) FILTER (WHERE m = 10)::integer,
           count(*) FILTER (WHERE m = 11)::integer, count(*) FILTER (WHERE m = 12)::integer,
           count(*)::integer
    FROM (SELECT extract(month FROM b.collect_date)::integer AS m
          FROM bookings b
          WHERE b.entry_current
            AND extract(year FROM b.collect_date) = dalrivio_reports_monthly_bookings.year) months;
$$;
