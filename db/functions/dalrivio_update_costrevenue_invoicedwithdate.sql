-- DALRIVIO_Update_CostRevenue_InvoicedWithDate @CostRevenueKey @InvoicedDate (FInvoicing's "Mark As
-- Invoiced"): the line is invoiced (payment status 2) on that date, so it leaves the uninvoiced list
-- and can no longer be edited.
DROP FUNCTION IF EXISTS dalrivio_update_costrevenue_invoicedwithdate CASCADE;
CREATE FUNCTION dalrivio_update_costrevenue_invoicedwithdate(costrevenuekey integer, invoiceddate timestamp)
RETURNS void
LANGUAGE sql AS $$
    UPDATE cost_revenue
    SET payment_status_key = 2, invoiced_date = dalrivio_update_costrevenue_invoicedwithdate.invoiceddate
    WHERE cost_revenue_key = dalrivio_update_costrevenue_invoicedwithdate.costrevenuekey;
$$;
