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

-- ShellTests (dashboard, FLoads, trip schedule): a booking with one item whose loads the tests add
-- with DALRIVIO_Insert_Load, and a trip starting today. Each run starts with none of its loads.
INSERT INTO bookings (booking_key, customer_reference) VALUES (800008, 'SHELL TESTS')
ON CONFLICT (booking_key) DO NOTHING;
INSERT INTO booking_items (booking_item_key, booking_key, quantity, package_description) VALUES (800008, 800008, 1, 'PALLET')
ON CONFLICT (booking_item_key) DO NOTHING;
UPDATE loads SET entry_current = false WHERE booking_item_key = 800008;
INSERT INTO trips (trip_key, trip_start_date, trip_instructions) VALUES (800008, current_date, 'SHELL TESTS TRIP')
ON CONFLICT (trip_key) DO UPDATE SET trip_start_date = current_date;
