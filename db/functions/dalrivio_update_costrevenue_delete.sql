-- DALRIVIO_Update_CostRevenue_Delete @CostRevenueKey: deletes a cost/revenue line (FBookings'
-- delete; the booking forms' finance menu): the row stays, marked not current, so no list shows it.
DROP FUNCTION IF EXISTS dalrivio_update_costrevenue_delete CASCADE;
CREATE FUNCTION dalrivio_update_costrevenue_delete(costrevenuekey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE cost_revenue SET entry_current = false WHERE cost_revenue_key = dalrivio_update_costrevenue_delete.costrevenuekey;
$$;
