-- DALRIVIO_Reports_CustomerRevenue [@CustomerKey] @FromDate @ToDate (FFinancial "Customer Revenue
-- (By Invoiced Date)"): the current revenue lines marked as invoiced (payment status 2) from
-- @FromDate to @ToDate, one row per line, for one customer of the booking or all; the grid groups
-- them by Name.
DROP FUNCTION IF EXISTS dalrivio_reports_customerrevenue CASCADE;
CREATE FUNCTION dalrivio_reports_customerrevenue(fromdate timestamp, todate timestamp,
                                                 customerkey integer DEFAULT NULL)
RETURNS TABLE ("InvoiceDate" timestamp, "Name" text, "BookingKey" integer, "CustomerReference" text,
               "LocalAmount" numeric)
LANGUAGE sql STABLE AS $$
    SELECT cr.invoiced_date, d.name, b.booking_key, coalesce(b.customer_reference, ''), cr.local_amount
    FROM cost_revenue cr
    JOIN bookings b ON b.booking_key = cr.booking_key
    JOIN directory d ON d.directory_key = b.customer_key
    WHERE cr.entry_current AND b.entry_current
      AND cr.cost_revenue_type_key = 1 AND cr.payment_status_key = 2
      AND cr.invoiced_date BETWEEN dalrivio_reports_customerrevenue.fromdate
                               AND dalrivio_reports_customerrevenue.todate
      AND (dalrivio_reports_customerrevenue.customerkey IS NULL
           OR b.customer_key = dalrivio_reports_customerrevenue.customerkey)
    ORDER BY d.name, cr.invoiced_date, b.booking_key;
$$;
