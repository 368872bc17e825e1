-- DALRIVIO_Update_Booking (the booking forms' later saves): every field of the booking, its status
-- (3 finance complete, 4 complete, else what the form holds) and the two completion flags. The
-- dates come as day-first text (DateStyle DMY).
DROP FUNCTION IF EXISTS dalrivio_update_booking CASCADE;
CREATE FUNCTION dalrivio_update_booking(bookingkey integer, statuskey integer DEFAULT NULL,
    hazardous boolean DEFAULT NULL, countryoforiginkey integer DEFAULT NULL,
    countryofdestinationkey integer DEFAULT NULL, bookingnotes text DEFAULT NULL,
    unittrailerno text DEFAULT NULL, loadtype integer DEFAULT NULL, financecomplete boolean DEFAULT NULL,
    bookingcomplete boolean DEFAULT NULL, customerkey integer DEFAULT NULL, customerreference text DEFAULT NULL,
    customercontact text DEFAULT NULL,
    collectkey integer DEFAULT NULL, collectname text DEFAULT NULL, collectaddress1 text DEFAULT NULL,
    collectaddress2 text DEFAULT NULL, collectaddress3 text DEFAULT NULL, collecttown text DEFAULT NULL,
    collectcounty text DEFAULT NULL, collectpostcode text DEFAULT NULL, collectcountry text DEFAULT NULL,
    collectreference text DEFAULT NULL, collectdate date DEFAULT NULL,
    deliverkey integer DEFAULT NULL, delivername text DEFAULT NULL, deliveraddress1 text DEFAULT NULL,
    deliveraddress2 text DEFAULT NULL, deliveraddress3 text DEFAULT NULL, delivertown text DEFAULT NULL,
    delivercounty text DEFAULT NULL, deliverpostcode text DEFAULT NULL, delivercountry text DEFAULT NULL,
    deliverreference text DEFAULT NULL, deliverdate date DEFAULT NULL)
RETURNS void
LANGUAGE sql AS $$
    UPDATE bookings SET
        status_key                 = coalesce(dalrivio_update_booking.statuskey, status_key),
        hazardous                  = CASE WHEN dalrivio_update_booking.hazardous THEN 1 ELSE 0 END,
        country_of_origin_key      = coalesce(dalrivio_update_booking.countryoforiginkey, country_of_origin_key),
        country_of_destination_key = coalesce(dalrivio_update_booking.countryofdestinationkey, country_of_destination_key),
        booking_notes              = dalrivio_update_booking.bookingnotes,
        unit_trailer_no            = dalrivio_update_booking.unittrailerno,
        load_type                  = coalesce(dalrivio_update_booking.loadtype, load_type),
        finance_complete           = coalesce(dalrivio_update_booking.financecomplete, false),
        booking_complete           = coalesce(dalrivio_update_booking.bookingcomplete, false),
        customer_key               = coalesce(dalrivio_update_booking.customerkey, customer_key),
        customer_reference         = dalrivio_update_booking.customerreference,
        customer_contact           = dalrivio_update_booking.customercontact,
        collect_key                = coalesce(dalrivio_update_booking.collectkey, collect_key),
        collect_name               = dalrivio_update_booking.collectname,
        collect_address1           = dalrivio_update_booking.collectaddress1,
        collect_address2           = dalrivio_update_booking.collectaddress2,
        collect_address3           = dalrivio_update_booking.collectaddress3,
        collect_town               = dalrivio_update_booking.collecttown,
        collect_county             = dalrivio_update_booking.collectcounty,
        collect_postcode           = dalrivio_update_booking.collectpostcode,
        collect_country            = dalrivio_update_booking.collectcountry,
        collect_reference          = dalrivio_update_booking.collectreference,
        collect_date               = coalesce(dalrivio_update_booking.collectdate, collect_date),
        deliver_key                = coalesce(dalrivio_update_booking.deliverkey, deliver_key),
        deliver_name               = dalrivio_update_booking.delivername,
        deliver_address1           = dalrivio_update_booking.deliveraddress1,
        deliver_address2           = dalrivio_update_booking.deliveraddress2,
        deliver_address3           = dalrivio_update_booking.deliveraddress3,
        deliver_town               = dalrivio_update_booking.delivertown,
        deliver_county             = dalrivio_update_booking.delivercounty,
        deliver_postcode           = dalrivio_update_booking.deliverpostcode,
        deliver_country            = dalrivio_update_booking.delivercountry,
        deliver_reference          = dalrivio_update_booking.deliverreference,
        deliver_date               = coalesce(dalrivio_update_booking.deliverdate, deliver_date)
    WHERE booking_key = dalrivio_update_booking.bookingkey;
$$;
