-- DALRIVIO_Reports_SupplierCosts @FromDate @ToDate (XSubContractorReport, "Haulier Activity Report"):
-- the current cost lines of bookings delivered from FromDate to ToDate (both days included), one row
-- per line, grouped by the report on Name, the supplier (haulier). LocalAmount is the cost as an
-- amount paid (costs are stored negative); Weight is the booking's items' weight.
DROP FUNCTION IF EXISTS dalrivio_reports_suppliercosts CASCADE;
CREATE FUNCTION dalrivio_reports_suppliercosts(fromdate timestamp, todate timestamp)
RETURNS TABLE ("Name" text, "BookingKey" integer, "CollectTown" text, "DeliverTown" text,
               "DeliverDate" date, "Weight" integer, "LocalAmount" numeric)
LANGUAGE sql STABLE AS $$
    SELECT s.name, b.booking_key, coalesce(b.collect_town, ''), coalesce(b.deliver_town, ''),
           b.deliver_date,
           (SELECT coalesce(sum(i.weight), 0)::integer FROM booking_items i
            WHERE i.booking_key = b.booking_key AND i.entry_current),
           -cr.local_amount
    FROM cost_revenue cr
    JOIN bookings b ON b.booking_key = cr.booking_key
    JOIN directory s ON s.directory_key = cr.customer_supplier_key
    WHERE cr.entry_current
      AND cr.cost_revenue_type_key = 2
      AND b.entry_current
      AND b.deliver_date >= fromdate::date
      AND b.deliver_date <= todate::date
    ORDER BY s.name, b.deliver_date, b.booking_key, cr.cost_revenue_key;
$$;
