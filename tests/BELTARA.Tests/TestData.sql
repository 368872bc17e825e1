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

-- Tree and reports: a haulier and a customer; an own vehicle whose trip (started today) carries two
-- loads of one complete booking, one delivered; the booking's open revenue line (for the customer)
-- and its cost line (from the haulier), delivered on 5 March 2024.
INSERT INTO directory (name, town, is_customer, is_supplier, is_road_carrier)
SELECT v.name, v.town, v.customer, NOT v.customer, NOT v.customer
FROM (VALUES ('TREE TEST HAULIER LTD', 'HULL', false), ('TREE TEST CUSTOMER LTD', 'GRIMSBY', true)) AS v (name, town, customer)
WHERE NOT EXISTS (SELECT 1 FROM directory d WHERE d.name = v.name);

INSERT INTO vehicles (vehicle_reg, vehicle_type_key, default_driver_key)
SELECT 'TR33 TST', 2, (SELECT user_key FROM users WHERE email = 'test.driver@tests.example')
WHERE NOT EXISTS (SELECT 1 FROM vehicles WHERE vehicle_reg = 'TR33 TST');

INSERT INTO trips (haulier_key, vehicle_key, driver_key, trip_instructions)
SELECT 3, v.vehicle_key, v.default_driver_key, 'TREE TEST TRIP'
FROM vehicles v WHERE v.vehicle_reg = 'TR33 TST'
  AND NOT EXISTS (SELECT 1 FROM trips WHERE trip_instructions = 'TREE TEST TRIP');
UPDATE trips SET trip_start_date = current_date WHERE trip_instructions = 'TREE TEST TRIP';

INSERT INTO bookings (status_key, customer_key, customer_reference, collect_town, deliver_town, deliver_date)
SELECT 4, d.directory_key, 'TREE-REPORT-1', 'GRIMSBY', 'LEEDS', DATE '2024-03-05'
FROM directory d WHERE d.name = 'TREE TEST CUSTOMER LTD'
  AND NOT EXISTS (SELECT 1 FROM bookings WHERE customer_reference = 'TREE-REPORT-1');

INSERT INTO booking_items (booking_key, quantity, package_description, weight)
SELECT b.booking_key, 2, 'PALLETS', 1200
FROM bookings b WHERE b.customer_reference = 'TREE-REPORT-1'
  AND NOT EXISTS (SELECT 1 FROM booking_items i WHERE i.booking_key = b.booking_key);

INSERT INTO loads (booking_item_key, trip_key, status_key, quantity, weight, collect_town, deliver_town)
SELECT i.booking_item_key, t.trip_key, v.status_key, 1, 600, 'GRIMSBY', 'LEEDS'
FROM (VALUES (2), (4)) AS v (status_key)
CROSS JOIN booking_items i JOIN bookings b ON b.booking_key = i.booking_key
CROSS JOIN trips t
WHERE b.customer_reference = 'TREE-REPORT-1' AND t.trip_instructions = 'TREE TEST TRIP'
  AND NOT EXISTS (SELECT 1 FROM loads l WHERE l.trip_key = t.trip_key AND l.status_key = v.status_key);

INSERT INTO cost_revenue (cost_revenue_type_key, customer_supplier_key, booking_key, currency_key, currency_amount, local_amount)
SELECT v.type_key, d.directory_key, b.booking_key, 1, v.amount, v.amount
FROM (VALUES (1, 'TREE TEST CUSTOMER LTD', 400.00), (2, 'TREE TEST HAULIER LTD', -250.00)) AS v (type_key, name, amount)
JOIN directory d ON d.name = v.name
CROSS JOIN bookings b
WHERE b.customer_reference = 'TREE-REPORT-1'
  AND NOT EXISTS (SELECT 1 FROM cost_revenue c WHERE c.booking_key = b.booking_key AND c.cost_revenue_type_key = v.type_key);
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

-- ShellTests (trip schedule): a trip starting today.
INSERT INTO trips (trip_key, trip_start_date, trip_instructions) VALUES (800008, current_date, 'SHELL TESTS TRIP')
ON CONFLICT (trip_key) DO UPDATE SET trip_start_date = current_date;
