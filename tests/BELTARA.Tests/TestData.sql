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

-- MIS (FFinancial) figures of 2021, which no other test touches: two customers' completed
-- bookings collected in March and July with their items, invoiced revenue lines, a supplier's
-- cost lines and the loads delivered on two (retired) vehicles' completed trips.
DO $$
DECLARE
    cust_a integer; cust_b integer; supplier integer; van integer; artic integer;
    trip_a integer; trip_b integer; b integer; item integer; r record;
BEGIN
    IF EXISTS (SELECT 1 FROM directory WHERE name = 'MIS TEST FIRST CUSTOMER') THEN RETURN; END IF;
    INSERT INTO directory (name, is_customer) VALUES ('MIS TEST FIRST CUSTOMER', true) RETURNING directory_key INTO cust_a;
    INSERT INTO directory (name, is_customer) VALUES ('MIS TEST SECOND CUSTOMER', true) RETURNING directory_key INTO cust_b;
    INSERT INTO directory (name, is_supplier) VALUES ('MIS TEST FUEL SUPPLIER', true) RETURNING directory_key INTO supplier;
    INSERT INTO vehicles (vehicle_reg, vehicle_type_key, is_current) VALUES ('MIS21 VAN', 4, false) RETURNING vehicle_key INTO van;
    INSERT INTO vehicles (vehicle_reg, vehicle_type_key, is_current) VALUES ('MIS21 ART', 2, false) RETURNING vehicle_key INTO artic;
    INSERT INTO trips (haulier_key, vehicle_key, trip_start_date, status_key) VALUES (3, van, '2021-03-10', 3) RETURNING trip_key INTO trip_a;
    INSERT INTO trips (haulier_key, vehicle_key, trip_start_date, status_key) VALUES (3, artic, '2021-07-05', 3) RETURNING trip_key INTO trip_b;
    FOR r IN SELECT * FROM (VALUES
        (cust_a, 'MIS-A1', DATE '2021-03-10', 1000, 500.00, -200.00, TIMESTAMP '2021-04-02 10:00', trip_a, DATE '2021-03-11'),
        (cust_a, 'MIS-A2', DATE '2021-03-20', 2500, 250.50, NULL, TIMESTAMP '2021-04-15 16:30', trip_a, DATE '2021-03-21'),
        (cust_b, 'MIS-B1', DATE '2021-07-05', 4000, 800.00, -300.00, TIMESTAMP '2021-08-01 09:00', trip_b, DATE '2021-07-06')
    ) AS v (customer, reference, collect_date, kilos, revenue, cost, invoiced, trip, deliver_date)
    LOOP
        INSERT INTO bookings (status_key, customer_key, customer_reference, collect_date, deliver_date, collect_town, deliver_town)
        VALUES (4, r.customer, r.reference, r.collect_date, r.deliver_date, 'GRIMSBY', 'LEEDS') RETURNING booking_key INTO b;
        INSERT INTO booking_items (booking_key, quantity, weight) VALUES (b, 1, r.kilos) RETURNING booking_item_key INTO item;
        INSERT INTO cost_revenue (cost_revenue_type_key, customer_supplier_key, booking_key, description_key, currency_key,
                                  currency_amount, local_amount, payment_status_key, invoiced_date)
        VALUES (1, r.customer, b, 1, 1, r.revenue, r.revenue, 2, r.invoiced);
        IF r.cost IS NOT NULL THEN
            INSERT INTO cost_revenue (cost_revenue_type_key, customer_supplier_key, booking_key, description_key, currency_key,
                                      currency_amount, local_amount)
            VALUES (2, supplier, b, 2, 1, r.cost, r.cost);
        END IF;
        INSERT INTO loads (booking_item_key, trip_key, status_key, quantity, weight, actual_rate, collect_town, collect_date,
                           deliver_town, deliver_date)
        VALUES (item, r.trip, 4, 1, r.kilos, r.revenue, 'GRIMSBY', r.collect_date, 'LEEDS', r.deliver_date);
    END LOOP;
END $$;
