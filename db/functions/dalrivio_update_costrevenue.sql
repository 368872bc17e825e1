-- DALRIVIO_Update_CostRevenue @CostRevenueKey (FCostRevenue's edit): the line's type, customer or
-- supplier, description, currency, amounts and statuses.
DROP FUNCTION IF EXISTS dalrivio_update_costrevenue CASCADE;
CREATE FUNCTION dalrivio_update_costrevenue(costrevenuekey integer, costrevenuetypekey integer DEFAULT NULL,
    customersupplierkey integer DEFAULT NULL, bookingkey integer DEFAULT NULL, descriptionkey integer DEFAULT NULL,
    currencykey integer DEFAULT NULL, currencyamount numeric DEFAULT NULL, localamount numeric DEFAULT NULL,
    vattypekey integer DEFAULT NULL, paymentstatuskey integer DEFAULT NULL)
RETURNS void
LANGUAGE sql AS $$
    UPDATE cost_revenue SET
        cost_revenue_type_key = coalesce(dalrivio_update_costrevenue.costrevenuetypekey, cost_revenue_type_key),
        customer_supplier_key = coalesce(dalrivio_update_costrevenue.customersupplierkey, customer_supplier_key),
        booking_key           = coalesce(dalrivio_update_costrevenue.bookingkey, booking_key),
        description_key       = coalesce(dalrivio_update_costrevenue.descriptionkey, description_key),
        currency_key          = coalesce(dalrivio_update_costrevenue.currencykey, currency_key),
        currency_amount       = coalesce(dalrivio_update_costrevenue.currencyamount, currency_amount),
        local_amount          = coalesce(dalrivio_update_costrevenue.localamount, local_amount),
        vat_type_key          = coalesce(dalrivio_update_costrevenue.vattypekey, vat_type_key),
        payment_status_key    = coalesce(dalrivio_update_costrevenue.paymentstatuskey, payment_status_key)
    WHERE cost_revenue_key = dalrivio_update_costrevenue.costrevenuekey;
$$;
