-- DALRIVIO_Select_BookingCostRevenue [@BookingKey] [@CostRevenueKey]: the current cost/revenue lines
-- of a booking (the booking forms' finance grid, FBookings' delete) or one line (FCostRevenue's
-- edit). TypeDescription is REVENUE or COST; Name is the customer's or supplier's; PaymentStatusKey
-- 2 is invoiced.
DROP FUNCTION IF EXISTS dalrivio_select_bookingcostrevenue CASCADE;
CREATE FUNCTION dalrivio_select_bookingcostrevenue(bookingkey integer DEFAULT NULL, costrevenuekey integer DEFAULT NULL)
RETURNS TABLE ("CostRevenueKey" integer, "BookingKey" integer, "CostRevenueTypeKey" integer,
               "TypeDescription" text, "PaymentStatusKey" integer, "InvoiceReference" text,
               "DescriptionKey" integer, "Description" text, "CurrencyKey" integer, "ISOCode" text,
               "CurrencyAmount" numeric, "LocalAmount" numeric, "CustomerSupplierKey" integer, "Name" text)
LANGUAGE sql STABLE AS $$
    SELECT cr.cost_revenue_key, cr.booking_key, cr.cost_revenue_type_key,
           t.type_description, cr.payment_status_key, coalesce(cr.invoice_reference, ''),
           cr.description_key, coalesce(d.description, ''), cr.currency_key, coalesce(cu.iso_code, ''),
           cr.currency_amount, cr.local_amount, cr.customer_supplier_key, coalesce(n.name, '')
    FROM cost_revenue cr
    JOIN cost_revenue_types t ON t.cost_revenue_type_key = cr.cost_revenue_type_key
    LEFT JOIN cost_revenue_descriptions d ON d.description_key = cr.description_key
    LEFT JOIN currencies cu ON cu.currency_key = cr.currency_key
    LEFT JOIN directory n ON n.directory_key = cr.customer_supplier_key
    WHERE cr.entry_current
      AND (dalrivio_select_bookingcostrevenue.bookingkey IS NULL
           OR cr.booking_key = dalrivio_select_bookingcostrevenue.bookingkey)
      AND (dalrivio_select_bookingcostrevenue.costrevenuekey IS NULL
           OR cr.cost_revenue_key = dalrivio_select_bookingcostrevenue.costrevenuekey)
    ORDER BY cr.cost_revenue_type_key, cr.cost_revenue_key;
$$;
