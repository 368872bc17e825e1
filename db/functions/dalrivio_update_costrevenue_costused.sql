-- DALRIVIO_Update_CostRevenue_CostUsed @CostRevenueKey @InvoiceReference (the booking forms' "Use
-- Cost", FCostUse): the supplier's invoice reference against a cost line.
DROP FUNCTION IF EXISTS dalrivio_update_costrevenue_costused CASCADE;
CREATE FUNCTION dalrivio_update_costrevenue_costused(costrevenuekey integer, invoicereference text)
RETURNS void
LANGUAGE sql AS $$
    UPDATE cost_revenue SET invoice_reference = dalrivio_update_costrevenue_costused.invoicereference
    WHERE cost_revenue_key = dalrivio_update_costrevenue_costused.costrevenuekey;
$$;
