-- DALRIVIO_Insert_Booking (the booking forms' first save): a new booking, status 1. The dates come
-- as the program's day-first text, which the stand-in's DateStyle (DMY) reads. The countries of
-- origin and destination are those whose name or customs code the collect and deliver country
-- texts hold (1, the United Kingdom, when none does). Returns the new BookingKey.
DROP FUNCTION IF EXISTS dalrivio_insert_booking CASCADE;
CREATE FUNCTION dalrivio_insert_booking(customerkey integer, customerreference text DEFAULT NULL,
    customercontact text DEFAULT NULL, hazardous boolean DEFAULT NULL, unittrailerno text DEFAULT NULL,
    loadtype integer DEFAULT NULL, bookingnotes text DEFAULT NULL,
    collectname text DEFAULT NULL, collectaddress1 text DEFAULT NULL, collectaddress2 text DEFAULT NULL,
    collectaddress3 text DEFAULT NULL, collecttown text DEFAULT NULL, collectcounty text DEFAULT NULL,
    collectpostcode text DEFAULT NULL, collectcountry text DEFAULT NULL, collectreference text DEFAULT NULL,
    collectdate date DEFAULT NULL,
    delivername text DEFAULT NULL, deliveraddress1 text DEFAULT NULL, deliveraddress2 text DEFAULT NULL,
    deliveraddress3 text DEFAULT NULL, delivertown text DEFAULT NULL, delivercounty text DEFAULT NULL,
    deliverpostcode text DEFAULT NULL, delivercountry text DEFAULT NULL, deliverreference text DEFAULT NULL,
    deliverdate date DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO bookings (customer_key, customer_reference, customer_contact, hazardous, unit_trailer_no,
                          load_type, booking_notes, country_of_origin_key, country_of_destination_key,
                          collect_name, collect_address1, collect_address2, collect_address3, collect_town,
                          collect_county, collect_postcode, collect_country, collect_reference, collect_date,
                          deliver_name, deliver_address1, deliver_address2, deliver_address3, deliver_town,
                          deliver_county, deliver_postcode, deliver_country, deliver_reference, deliver_date)
    VALUES (dalrivio_insert_booking.customerkey, dalrivio_insert_booking.customerreference,
            dalrivio_insert_booking.customercontact,
            CASE WHEN dalrivio_insert_booking.hazardous THEN 1 ELSE 0 END,
            dalrivio_insert_booking.unittrailerno,
            coalesce(dalrivio_insert_booking.loadtype, 1), dalrivio_insert_booking.bookingnotes,
            coalesce((SELECT c.country_key FROM countries c
                      WHERE upper(trim(dalrivio_insert_booking.collectcountry)) IN (upper(c.country_name), upper(c.customs_code))
                      ORDER BY c.country_key LIMIT 1), 1),
            coalesce((SELECT c.country_key FROM countries c
                      WHERE upper(trim(dalrivio_insert_booking.delivercountry)) IN (upper(c.country_name), upper(c.customs_code))
                      ORDER BY c.country_key LIMIT 1), 1),
            dalrivio_insert_booking.collectname, dalrivio_insert_booking.collectaddress1,
            dalrivio_insert_booking.collectaddress2, dalrivio_insert_booking.collectaddress3,
            dalrivio_insert_booking.collecttown, dalrivio_insert_booking.collectcounty,
            dalrivio_insert_booking.collectpostcode, dalrivio_insert_booking.collectcountry,
            dalrivio_insert_booking.collectreference, dalrivio_insert_booking.collectdate,
            dalrivio_insert_booking.delivername, dalrivio_insert_booking.deliveraddress1,
            dalrivio_insert_booking.deliveraddress2, dalrivio_insert_booking.deliveraddress3,
            dalrivio_insert_booking.delivertown, dalrivio_insert_booking.delivercounty,
            dalrivio_insert_booking.deliverpostcode, dalrivio_insert_booking.delivercountry,
            dalrivio_insert_booking.deliverreference, dalrivio_insert_booking.deliverdate)
    RETURNING booking_key;
$$;
