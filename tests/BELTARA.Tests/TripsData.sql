-- Rows for TripsTests (the Trips/Loads screen): customers, a carrier, vehicles, trips, and bookings
-- with loads on them, which no procedure in the program can add yet. Safe to load again: every load
-- puts the test loads back in their first status and the trips and loads on today's date.
INSERT INTO directory (name, town, postcode, country_key, is_customer, is_road_carrier)
SELECT v.name, 'GRIMSBY', 'DN31 1AA', 1, v.customer, v.carrier
FROM (VALUES ('TRIPTEST CUSTOMER A', true, false), ('TRIPTEST CUSTOMER B', true, false),
             ('TRIPTEST CARRIER LTD', false, true)) AS v (name, customer, carrier)
WHERE NOT EXISTS (SELECT 1 FROM directory d WHERE d.name = v.name);

-- An own artic (on a trip), an own van (no trips) and a virtual vehicle.
INSERT INTO vehicles (vehicle_reg, vehicle_make, vehicle_type_key, virtual)
SELECT v.reg, 'TEST', v.type_key, v.virtual
FROM (VALUES ('TT01 ART', 2, false), ('TT02 VAN', 4, false), ('TT03 VIRTUAL', 1, true)) AS v (reg, type_key, virtual)
WHERE NOT EXISTS (SELECT 1 FROM vehicles x WHERE x.vehicle_reg = v.reg);

-- Trips (told apart by their instructions): the artic's with the test driver, a third-party one
-- (vehicle 1, the carrier as haulier) and the virtual vehicle's.
INSERT INTO trips (haulier_key, vehicle_key, driver_key, trip_instructions)
SELECT coalesce((SELECT directory_key FROM directory WHERE name = v.carrier), 3),
       coalesce((SELECT vehicle_key FROM vehicles WHERE vehicle_reg = v.reg), 1),
       coalesce((SELECT user_key FROM users WHERE email = v.driver), 1), v.marker
FROM (VALUES ('TT TRIP ART', 'TT01 ART', NULL, 'test.driver@tests.example'),
             ('TT TRIP SUB', NULL, 'TRIPTEST CARRIER LTD', NULL),
             ('TT TRIP VIRTUAL', 'TT03 VIRTUAL', NULL, NULL)) AS v (marker, reg, carrier, driver)
WHERE NOT EXISTS (SELECT 1 FROM trips t WHERE t.trip_instructions = v.marker);
UPDATE trips SET trip_start_date = current_date WHERE trip_instructions LIKE 'TT TRIP %';

-- Bookings: an export (GB to France, hazardous), an import (France to GB) and a domestic one.
INSERT INTO bookings (customer_key, customer_reference, hazardous, country_of_origin_key,
                      country_of_destination_key, status_key, collect_name, collect_town, collect_postcode,
                      deliver_name, deliver_town, deliver_postcode)
SELECT (SELECT directory_key FROM directory WHERE name = v.customer), v.ref, v.hazardous, v.origin, v.destination, 2,
       'TT COLLECT', 'GRIMSBY', 'DN31 1AA', 'TT DELIVER', 'LEEDS', 'LS1 1AA'
FROM (VALUES ('TRIPTEST CUSTOMER A', 'TT-EXP-001', 1, 1, 3), ('TRIPTEST CUSTOMER B', 'TT-IMP-002', 0, 3, 1),
             ('TRIPTEST CUSTOMER A', 'TT-DOM-003', 0, 1, 1)) AS v (customer, ref, hazardous, origin, destination)
WHERE NOT EXISTS (SELECT 1 FROM bookings b WHERE b.customer_reference = v.ref);
UPDATE bookings SET collect_date = current_date, deliver_date = current_date + 1
WHERE customer_reference IN ('TT-EXP-001', 'TT-IMP-002', 'TT-DOM-003');

INSERT INTO booking_items (booking_key, quantity, package_description, weight)
SELECT b.booking_key, 1, 'PALLET', 1000
FROM bookings b
WHERE b.customer_reference IN ('TT-EXP-001', 'TT-IMP-002', 'TT-DOM-003')
  AND NOT EXISTS (SELECT 1 FROM booking_items i WHERE i.booking_key = b.booking_key);

-- Loads (told apart by their description): two on the artic's trip (the second's rate differs from
-- its EDI rate), one collected on the carrier's trip, one on no trip, one delivered on the virtual trip.
INSERT INTO loads (booking_item_key, trip_key, description, weight, customers_rate, actual_rate,
                   collect_name, collect_town, collect_postcode, deliver_name, deliver_town, deliver_postcode)
SELECT i.booking_item_key, t.trip_key, v.marker, 1000, v.edi_rate, v.rate,
       'TT COLLECT', 'GRIMSBY', 'DN31 1AA', 'TT DELIVER', 'LEEDS', 'LS1 1AA'
FROM (VALUES ('TT LOAD 1', 'TT-EXP-001', 'TT TRIP ART', 100, 100), ('TT LOAD 2', 'TT-EXP-001', 'TT TRIP ART', 100, 120),
             ('TT LOAD 3', 'TT-IMP-002', 'TT TRIP SUB', 80, 80), ('TT LOAD 4', 'TT-DOM-003', 'N/A', 50, 50),
             ('TT LOAD 5', 'TT-DOM-003', 'TT TRIP VIRTUAL', 60, 60)) AS v (marker, ref, trip, edi_rate, rate)
JOIN bookings b ON b.customer_reference = v.ref
JOIN booking_items i ON i.booking_key = b.booking_key
JOIN trips t ON t.trip_instructions = v.trip
WHERE NOT EXISTS (SELECT 1 FROM loads l WHERE l.description = v.marker);
UPDATE loads SET status_key = CASE description WHEN 'TT LOAD 3' THEN 3 WHEN 'TT LOAD 4' THEN 1 WHEN 'TT LOAD 5' THEN 4 ELSE 2 END,
                 collect_date = current_date, deliver_date = current_date + 1
WHERE description LIKE 'TT LOAD %';

-- For TripOperationsTests: a domestic booking whose two loads the tests put on trips they make with
-- FTripsAdd; every load puts them back on no trip, unassigned, not e-mailed or sent, with no unit.
INSERT INTO bookings (customer_key, customer_reference, status_key, collect_name, collect_town, collect_postcode,
                      deliver_name, deliver_town, deliver_postcode)
SELECT directory_key, 'TO-OPS-001', 2, 'TO COLLECT', 'HULL', 'HU1 1AA', 'TO DELIVER', 'YORK', 'YO1 1AA'
FROM directory WHERE name = 'TRIPTEST CUSTOMER B'
  AND NOT EXISTS (SELECT 1 FROM bookings b WHERE b.customer_reference = 'TO-OPS-001');
UPDATE bookings SET collect_date = current_date, deliver_date = current_date + 1, unit_trailer_no = NULL
WHERE customer_reference = 'TO-OPS-001';
INSERT INTO booking_items (booking_key, quantity, package_description, weight)
SELECT booking_key, 2, 'PALLET', 800 FROM bookings b WHERE b.customer_reference = 'TO-OPS-001'
  AND NOT EXISTS (SELECT 1 FROM booking_items i WHERE i.booking_key = b.booking_key);
INSERT INTO loads (booking_item_key, description, weight, customers_rate, actual_rate,
                   collect_name, collect_town, collect_postcode, deliver_name, deliver_town, deliver_postcode)
SELECT i.booking_item_key, v.marker, 400, 90, 90, 'TO COLLECT', 'HULL', 'HU1 1AA', 'TO DELIVER', 'YORK', 'YO1 1AA'
FROM (VALUES ('TO LOAD 1'), ('TO LOAD 2')) AS v (marker)
JOIN bookings b ON b.customer_reference = 'TO-OPS-001'
JOIN booking_items i ON i.booking_key = b.booking_key
WHERE NOT EXISTS (SELECT 1 FROM loads l WHERE l.description = v.marker);
UPDATE loads SET trip_key = 1, status_key = 1, email_sent = false, mobile_status = 0,
                 collect_date = current_date, deliver_date = current_date + 1
WHERE description LIKE 'TO LOAD %';
