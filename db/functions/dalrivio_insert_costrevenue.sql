-- DALRIVIO_Insert_CostRevenue (FCostRevenue; the simple form's revenue line at the first save): a
-- cost (negative) or revenue line of the booking, open (payment status 1). Returns its key.
DROP FUNCTION IF EXISTS dalrivio_insert_costrevenue CASCADE;
CREATE FUNCTION dalrivio_insert_costrevenue(costrevenuetypekey integer, customersupplierkey integer DEFAULT NULL,
    bookingkey integer DEFAULT NULL, descriptionkey integer DEFAULT NULL, currencykey integer DEFAULT NULL,
    currencyamount numeric DEFAULT NULL, localamount numeric DEFAULT NULL, vattypekey integer DEFAULT NULL,
    paymentstatuskey integer DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO cost_revenue (cost_revenue_type_key, customer_supplier_key, booking_key, description_key,
                              currency_key, currency_amount, local_amount, vat_type_key, payment_status_key)
    VALUES (dalrivio_insert_costrevenue.costrevenuetypekey, dalrivio_insert_costrevenue.customersupplierkey,
            dalrivio_insert_costrevenue.bookingkey, dalrivio_insert_costrevenue.descriptionkey,
            dalrivio_insert_costrevenue.currencykey, coalesce(dalrivio_insert_costrevenue.currencyamount, 0),
            coalesce(dalrivio_insert_costrevenue.localamount, 0), coalesce(dalrivio_insert_costrevenue.vattypekey, 1),
            coalesce(dalrivio_insert_costrevenue.paymentstatuskey, 1))
    RETURNING cost_revenue_key;
$$;
