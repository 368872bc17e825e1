-- The reference rows the program's code assumes, with the keys it names. Each row is inserted only
-- if its key is missing, so loading again changes nothing; afterwards every identity sequence is
-- moved past the reference keys (users past 6: keys below 7 are system users FUsers protects).

-- Currencies. 1 is the home currency (My.Settings.MyCountryCurrencyKey). The simple booking form
-- sends the fixed @CurrencyKey 137 for its revenue line, so 137 is the pound too.
INSERT INTO currencies (currency_key, iso_code, currency_name) VALUES
    (1, 'GBP', 'POUND STERLING'),
    (2, 'EUR', 'EURO'),
    (3, 'USD', 'US DOLLAR'),
    (137, 'GBP', 'POUND STERLING')
ON CONFLICT (currency_key) DO NOTHING;

-- Countries. 1 is the United Kingdom: SelectCountryKeyFromCustomsCode falls back to 1, and
-- My.Settings.MyCountryCustomsCode is GB.
INSERT INTO countries (country_key, country_name, customs_code, iso_code, currency_key, eu) VALUES
    (1, 'UNITED KINGDOM', 'GB', 'GBR', 1, false),
    (2, 'IRELAND', 'IE', 'IRL', 2, true),
    (3, 'FRANCE', 'FR', 'FRA', 2, true),
    (4, 'GERMANY', 'DE', 'DEU', 2, true),
    (5, 'NETHERLANDS', 'NL', 'NLD', 2, true),
    (6, 'BELGIUM', 'BE', 'BEL', 2, true),
    (7, 'SPAIN', 'ES', 'ESP', 2, true),
    (8, 'ITALY', 'IT', 'ITA', 2, true),
    (9, 'UNITED STATES', 'US', 'USA', 3, false)
ON CONFLICT (country_key) DO NOTHING;

-- A few towns for the town lookup.
INSERT INTO towns (town_key, name, county, country, postcode_sector, latitude, longitude, type, nuts_region) VALUES
    (1, 'GRIMSBY', 'NORTH EAST LINCOLNSHIRE', 'ENGLAND', 'DN31 1', 53.567000, -0.080000, 'TOWN', 'YORKSHIRE AND THE HUMBER'),
    (2, 'IMMINGHAM', 'NORTH EAST LINCOLNSHIRE', 'ENGLAND', 'DN40 1', 53.614000, -0.219000, 'TOWN', 'YORKSHIRE AND THE HUMBER'),
    (3, 'SCUNTHORPE', 'NORTH LINCOLNSHIRE', 'ENGLAND', 'DN15 6', 53.589000, -0.654000, 'TOWN', 'YORKSHIRE AND THE HUMBER'),
    (4, 'DONCASTER', 'SOUTH YORKSHIRE', 'ENGLAND', 'DN1 1', 53.523000, -1.128000, 'TOWN', 'YORKSHIRE AND THE HUMBER'),
    (5, 'HULL', 'EAST RIDING OF YORKSHIRE', 'ENGLAND', 'HU1 1', 53.744000, -0.332000, 'CITY', 'YORKSHIRE AND THE HUMBER'),
    (6, 'LEEDS', 'WEST YORKSHIRE', 'ENGLAND', 'LS1 1', 53.797000, -1.547000, 'CITY', 'YORKSHIRE AND THE HUMBER'),
    (7, 'KILMARNOCK', 'EAST AYRSHIRE', 'SCOTLAND', 'KA1 1', 55.611000, -4.496000, 'TOWN', 'SCOTLAND'),
    (8, 'STRANRAER', 'DUMFRIES AND GALLOWAY', 'SCOTLAND', 'DG9 7', 54.903000, -5.025000, 'TOWN', 'SCOTLAND')
ON CONFLICT (town_key) DO NOTHING;

-- Directory. 1 is "none" (@CollectKey/@DeliverKey 1, the haulier of trip 1). 3 is the company
-- itself: FTripsAdd gives own-vehicle trips @HaulierKey 3, and FBookings draws this name and town
-- in green as the own company's. (My.Settings.MyCompanyNameKey should be 3 to match.)
INSERT INTO directory (directory_key, name, account_no, address1, town, postcode, country_key, telephone,
                       is_road_carrier) VALUES
    (1, 'N/A', 'N/A', NULL, NULL, NULL, 1, NULL, false),
    (3, 'NORTHWIND HAULAGE LIMITED', 'N/A', 'HAULAGE DEPOT', 'EXAMPLETOWN', 'DN41 8DD', 1, NULL, true)
ON CONFLICT (directory_key) DO NOTHING;

-- Users. Keys 1-6 are system users (FUsers refuses to change them); 1 is "none" (the driver of a
-- third-party trip), 2 the support account that FLogin uses for the support licence. 3-6 are
-- kept free; ordinary users start at 7.
INSERT INTO users (user_key, first_name, surname, email, password, entry_current) VALUES
    (1, 'N/A', 'N/A', NULL, NULL, false),
    (2, 'DALRIVIO', 'SUPPORT', 'support@vendor.example', NULL, true)
ON CONFLICT (user_key) DO NOTHING;

-- Groups: 1 admin, 3 transport, 4 drivers, 8 booking are tested by the code (AuthoriseUser,
-- driver lookups @GroupKey 4); 2 and 5 are the "Accounts Admins" and "Managers" its messages name.
INSERT INTO user_groups (group_key, group_name) VALUES
    (1, 'ADMINISTRATORS'),
    (2, 'ACCOUNTS'),
    (3, 'TRANSPORT'),
    (4, 'DRIVERS'),
    (5, 'MANAGERS'),
    (8, 'BOOKINGS')
ON CONFLICT (group_key) DO NOTHING;

INSERT INTO users_groups (users_group_key, user_key, group_key) VALUES
    (1, 2, 1)
ON CONFLICT (users_group_key) DO NOTHING;

-- Vehicle types: 2 artic, 3 rigid, 4 van (the trip tree's MY ARTICS / MY RIGIDS / MY VANS);
-- 1 "N/A" is the none type (FVehicle refuses a type shown as "N/A").
INSERT INTO vehicle_types (vehicle_type_key, vehicle_type_description) VALUES
    (1, 'N/A'),
    (2, 'ARTIC'),
    (3, 'RIGID'),
    (4, 'VAN')
ON CONFLICT (vehicle_type_key) DO NOTHING;

-- Vehicle 1 is "none" (FTripsAdd gives third-party trips @VehicleKey 1); inactive, so it is in no list.
INSERT INTO vehicles (vehicle_key, vehicle_reg, vehicle_make, vehicle_model, vehicle_type_key,
                      default_driver_key, virtual, is_current) VALUES
    (1, 'N/A', 'N/A', 'N/A', 1, 1, false, false)
ON CONFLICT (vehicle_key) DO NOTHING;

-- Trip 1 is "none": a load with trip key 1 is on no trip.
INSERT INTO trips (trip_key, haulier_key, vehicle_key, driver_key, trip_instructions, status_key) VALUES
    (1, 1, 1, 1, 'N/A', 1)
ON CONFLICT (trip_key) DO NOTHING;

-- Booking statuses: 1 new, 2 confirmed (item and load saved), 3 finance complete (or reopened),
-- 4 complete (locked; "completed and invoiced", cannot be deleted), 5 cancelled.
INSERT INTO booking_statuses (status_key, status_name) VALUES
    (1, 'NEW'),
    (2, 'CONFIRMED'),
    (3, 'FINANCE COMPLETE'),
    (4, 'COMPLETE'),
    (5, 'CANCELLED')
ON CONFLICT (status_key) DO NOTHING;

-- Load statuses: 1 on no trip (red), 2 on a trip (orange), 3 collected (yellow), 4 delivered
-- (green), 5 cancelled.
INSERT INTO load_statuses (status_key, status_name) VALUES
    (1, 'UNASSIGNED'),
    (2, 'ASSIGNED'),
    (3, 'COLLECTED'),
    (4, 'DELIVERED'),
    (5, 'CANCELLED')
ON CONFLICT (status_key) DO NOTHING;

INSERT INTO packages (package_key, package_description, is_current) VALUES
    (1, 'PALLET', 1),
    (2, 'HALF PALLET', 1),
    (3, 'CARTON', 1),
    (4, 'CRATE', 1),
    (5, 'DRUM', 1),
    (6, 'IBC', 1)
ON CONFLICT (package_key) DO NOTHING;

-- Cost/revenue: type 1 revenue, 2 cost; description 1 is the revenue line the simple booking form
-- adds (@DescriptionKey 1).
INSERT INTO cost_revenue_types (cost_revenue_type_key, type_description) VALUES
    (1, 'REVENUE'),
    (2, 'COST')
ON CONFLICT (cost_revenue_type_key) DO NOTHING;

INSERT INTO cost_revenue_descriptions (description_key, cost_revenue_type_key, code, description) VALUES
    (1, 1, 'HAUL', 'HAULAGE'),
    (2, 2, 'SUBHAUL', 'SUB-CONTRACTOR HAULAGE')
ON CONFLICT (description_key) DO NOTHING;

INSERT INTO document_types (document_type_key, description) VALUES
    (1, 'PROOF OF DELIVERY'),
    (2, 'CMR'),
    (3, 'OTHER')
ON CONFLICT (document_type_key) DO NOTHING;

-- Event types with the keys the code logs (@EventType).
INSERT INTO event_types (event_type_key, event_description, is_current) VALUES
    (1, 'MARKED AS INVOICED', 1),
    (2, 'BOOKING DELETED', 1),
    (3, 'BOOKING COMPLETED', 1),
    (4, 'BOOKING OPENED', 1),
    (5, 'LOAD DELETED', 1),
    (9, 'TRIP DELETED', 1),
    (10, 'LOAD DELIVERED', 1),
    (11, 'ITEM DELETED', 1),
    (15, 'BOOKING CREATED', 1),
    (18, 'LOAD COLLECTED', 1)
ON CONFLICT (event_type_key) DO NOTHING;

-- BringTransafe tariff. Weight bands in kilos up to a full load of 26,000 kg.
INSERT INTO tariff_weights (weight_id, from_weight, to_weight) VALUES
    (1, 1, 500),
    (2, 501, 1000),
    (3, 1001, 3000),
    (4, 3001, 6000),
    (5, 6001, 12000),
    (6, 12001, 26000)
ON CONFLICT (weight_id) DO NOTHING;

-- Zones by outward-code prefix: 1 local (DN), 2 Yorkshire and Lincolnshire, 3 north and
-- midlands, 4 southern Scotland, 5 northern Scotland.
INSERT INTO tariff_postcode_zones (tariff_postcode_zone_key, postcode, zone) VALUES
    (1, 'DN', 1),
    (2, 'HU', 2),
    (3, 'LN', 2),
    (4, 'YO', 2),
    (5, 'S', 2),
    (6, 'LS', 3),
    (7, 'M', 3),
    (8, 'NG', 3),
    (9, 'B', 3),
    (10, 'L', 3),
    (11, 'G', 4),
    (12, 'KA', 4),
    (13, 'EH', 4),
    (14, 'DG', 4),
    (15, 'AB', 5),
    (16, 'IV', 5)
ON CONFLICT (tariff_postcode_zone_key) DO NOTHING;

-- Prices in pounds, band (weight_id) by zone.
INSERT INTO tariff_delivery_prices (weight_id, zone_id, price) VALUES
    (1, 1, 45),  (1, 2, 55),  (1, 3, 70),  (1, 4, 90),  (1, 5, 110),
    (2, 1, 60),  (2, 2, 75),  (2, 3, 95),  (2, 4, 125), (2, 5, 155),
    (3, 1, 85),  (3, 2, 105), (3, 3, 135), (3, 4, 175), (3, 5, 215),
    (4, 1, 120), (4, 2, 150), (4, 3, 190), (4, 4, 250), (4, 5, 310),
    (5, 1, 180), (5, 2, 220), (5, 3, 280), (5, 4, 370), (5, 5, 460),
    (6, 1, 260), (6, 2, 320), (6, 3, 400), (6, 4, 530), (6, 5, 650)
ON CONFLICT (weight_id, zone_id) DO NOTHING;

INSERT INTO tariff_collection_prices (weight_id, zone_id, price) VALUES
    (1, 1, 40),  (1, 2, 50),  (1, 3, 65),  (1, 4, 85),  (1, 5, 105),
    (2, 1, 55),  (2, 2, 70),  (2, 3, 90),  (2, 4, 120), (2, 5, 150),
    (3, 1, 80),  (3, 2, 100), (3, 3, 130), (3, 4, 170), (3, 5, 210),
    (4, 1, 115), (4, 2, 145), (4, 3, 185), (4, 4, 245), (4, 5, 305),
    (5, 1, 175), (5, 2, 215), (5, 3, 275), (5, 4, 365), (5, 5, 455),
    (6, 1, 255), (6, 2, 315), (6, 3, 395), (6, 4, 525), (6, 5, 645)
ON CONFLICT (weight_id, zone_id) DO NOTHING;

-- Move each identity sequence past the keys above (and past any rows already there).
SELECT setval(pg_get_serial_sequence('currencies', 'currency_key'), (SELECT max(currency_key) FROM currencies));
SELECT setval(pg_get_serial_sequence('countries', 'country_key'), (SELECT max(country_key) FROM countries));
SELECT setval(pg_get_serial_sequence('towns', 'town_key'), (SELECT max(town_key) FROM towns));
SELECT setval(pg_get_serial_sequence('directory', 'directory_key'), (SELECT max(directory_key) FROM directory));
SELECT setval(pg_get_serial_sequence('users', 'user_key'), greatest((SELECT max(user_key) FROM users), 6));
SELECT setval(pg_get_serial_sequence('user_groups', 'group_key'), (SELECT max(group_key) FROM user_groups));
SELECT setval(pg_get_serial_sequence('users_groups', 'users_group_key'), (SELECT max(users_group_key) FROM users_groups));
SELECT setval(pg_get_serial_sequence('vehicle_types', 'vehicle_type_key'), (SELECT max(vehicle_type_key) FROM vehicle_types));
SELECT setval(pg_get_serial_sequence('vehicles', 'vehicle_key'), (SELECT max(vehicle_key) FROM vehicles));
SELECT setval(pg_get_serial_sequence('trips', 'trip_key'), (SELECT max(trip_key) FROM trips));
SELECT setval(pg_get_serial_sequence('booking_statuses', 'status_key'), (SELECT max(status_key) FROM booking_statuses));
SELECT setval(pg_get_serial_sequence('load_statuses', 'status_key'), (SELECT max(status_key) FROM load_statuses));
SELECT setval(pg_get_serial_sequence('packages', 'package_key'), (SELECT max(package_key) FROM packages));
SELECT setval(pg_get_serial_sequence('cost_revenue_types', 'cost_revenue_type_key'), (SELECT max(cost_revenue_type_key) FROM cost_revenue_types));
SELECT setval(pg_get_serial_sequence('cost_revenue_descriptions', 'description_key'), (SELECT max(description_key) FROM cost_revenue_descriptions));
SELECT setval(pg_get_serial_sequence('document_types', 'document_type_key'), (SELECT max(document_type_key) FROM document_types));
SELECT setval(pg_get_serial_sequence('event_types', 'event_type_key'), (SELECT max(event_type_key) FROM event_types));
SELECT setval(pg_get_serial_sequence('tariff_weights', 'weight_id'), (SELECT max(weight_id) FROM tariff_weights));
SELECT setval(pg_get_serial_sequence('tariff_postcode_zones', 'tariff_postcode_zone_key'), (SELECT max(tariff_postcode_zone_key) FROM tariff_postcode_zones));
