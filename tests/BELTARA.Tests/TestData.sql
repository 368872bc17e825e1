-- Test rows that no program procedure can add yet: users in each group AuthoriseUser knows, and
-- one whose admin membership was removed. Safe to load again. Loaded by TestDatabase.Prepare.
INSERT INTO users (first_name, surname, email, password)
SELECT v.first_name, v.surname, v.email, 'secret'
FROM (VALUES
    ('TEST', 'ADMIN', 'test.admin@tests.example'),
    ('TEST', 'BOOKING', 'test.booking@tests.example'),
    ('TEST', 'TRANSPORT', 'test.transport@tests.example'),
    ('TEST', 'DRIVER', 'test.driver@tests.example'),
    ('TEST', 'FORMER ADMIN', 'test.removed@tests.example')
) AS v (first_name, surname, email)
WHERE NOT EXISTS (SELECT 1 FROM users u WHERE u.email = v.email);

INSERT INTO users_groups (user_key, group_key, is_current)
SELECT u.user_key, v.group_key, v.is_current
FROM (VALUES
    ('test.admin@tests.example', 1, true),
    ('test.booking@tests.example', 8, true),
    ('test.transport@tests.example', 3, true),
    ('test.driver@tests.example', 4, true),
    ('test.removed@tests.example', 1, false)
) AS v (email, group_key, is_current)
JOIN users u ON u.email = v.email
WHERE NOT EXISTS (SELECT 1 FROM users_groups m WHERE m.user_key = u.user_key AND m.group_key = v.group_key);

-- Grid tests: two customers' bookings made in March 2019, each with an item, a revenue line
-- invoiced in April 2019 and (one of them) a cost line; no other test uses 2019.
DO $$
DECLARE
    cust_a integer; cust_b integer; b integer; r record;
BEGIN
    IF EXISTS (SELECT 1 FROM directory WHERE name = 'GRID TEST FIRST CUSTOMER') THEN RETURN; END IF;
    INSERT INTO directory (name, is_customer) VALUES ('GRID TEST FIRST CUSTOMER', true) RETURNING directory_key INTO cust_a;
    INSERT INTO directory (name, is_customer) VALUES ('GRID TEST SECOND CUSTOMER', true) RETURNING directory_key INTO cust_b;
    FOR r IN SELECT * FROM (VALUES
        (cust_a, 'GRID-A1', TIMESTAMP '2019-03-04 09:00', 300.00, -120.00, TIMESTAMP '2019-04-02 10:00'),
        (cust_a, 'GRID-A2', TIMESTAMP '2019-03-11 09:00', 150.25, NULL, TIMESTAMP '2019-04-09 10:00'),
        (cust_b, 'GRID-B1', TIMESTAMP '2019-03-18 09:00', 500.00, -200.00, TIMESTAMP '2019-04-16 10:00')
    ) AS v (customer, reference, made, revenue, cost, invoiced)
    LOOP
        INSERT INTO bookings (customer_key, customer_reference, hazardous, entry_created_on)
        VALUES (r.customer, r.reference, 0, r.made) RETURNING booking_key INTO b;
        INSERT INTO booking_items (booking_key, quantity, weight) VALUES (b, 1, 1000);
        INSERT INTO cost_revenue (cost_revenue_type_key, customer_supplier_key, booking_key, description_key, currency_key,
                                  currency_amount, local_amount, payment_status_key, invoiced_date)
        VALUES (1, r.customer, b, 1, 1, r.revenue, r.revenue, 2, r.invoiced);
        IF r.cost IS NOT NULL THEN
            INSERT INTO cost_revenue (cost_revenue_type_key, customer_supplier_key, booking_key, description_key, currency_key,
                                      currency_amount, local_amount)
            VALUES (2, r.customer, b, 2, 1, r.cost, r.cost);
        END IF;
    END LOOP;
END $$;
