-- The procedures that FTripSchedule, FBookingDocuments, FLoad, FCostRevenueDescription, FTripManager and
-- XInvoiceList call; the booking forms, FBookings, FTrips, FInvoicing, the directory
-- forms and others call some of them too. Conventions: db/schema.sql. Inside a function a parameter is
-- written with the function's name in front, because a column of the same name would win.

-- DALRIVIO_Select_Directory_List [@CountryKey] [@DirectoryKey] [@IsCustomer] [@IsSupplier]
-- [@IsRoadCarrier] [@IsCollectDeliveryFavorite]: current directory entries by name, filtered by
-- whichever are given (a flag given as 1 or True keeps the entries that have it). Directory 1
-- ("none") is left out unless asked for by key. Country is the country's name; texts are never
-- NULL, since the booking forms put them straight into .Text.
DROP FUNCTION IF EXISTS dalrivio_select_directory_list CASCADE;
CREATE FUNCTION dalrivio_select_directory_list(countrykey integer DEFAULT NULL, directorykey integer DEFAULT NULL,
    iscustomer integer DEFAULT NULL, issupplier integer DEFAULT NULL, isroadcarrier integer DEFAULT NULL,
    iscollectdeliveryfavorite integer DEFAULT NULL)
RETURNS TABLE ("DirectoryKey" integer, "Name" text, "AccountNo" text, "Address1" text, "Address2" text,
               "Address3" text, "Town" text, "County" text, "PostCode" text, "Country" text,
               "Telephone" text, "IsCustomer" boolean, "IsSupplier" boolean, "IsAgent" boolean,
               "IsRoadCarrier" boolean, "IsSeaCarrier" boolean, "CustomerNotes" text,
               "SupplierNotes" text, "CarrierNotes" text, "IsCustomerFavorite" boolean,
               "IsCollectDeliveryFavorite" boolean)
LANGUAGE sql STABLE AS $$
    SELECT d.directory_key, d.name, coalesce(d.account_no, ''), coalesce(d.address1, ''),
           coalesce(d.address2, ''), coalesce(d.address3, ''), coalesce(d.town, ''),
           coalesce(d.county, ''), coalesce(d.postcode, ''), coalesce(c.country_name, ''),
           coalesce(d.telephone, ''), d.is_customer, d.is_supplier, d.is_agent,
           d.is_road_carrier, d.is_sea_carrier, coalesce(d.customer_notes, ''),
           coalesce(d.supplier_notes, ''), coalesce(d.carrier_notes, ''), d.is_customer_favorite,
           d.is_collect_delivery_favorite
    FROM directory d
    LEFT JOIN countries c ON c.country_key = d.country_key
    WHERE d.entry_current
      AND (d.directory_key <> 1 OR dalrivio_select_directory_list.directorykey = 1)
      AND (dalrivio_select_directory_list.countrykey IS NULL
           OR d.country_key = dalrivio_select_directory_list.countrykey)
      AND (dalrivio_select_directory_list.directorykey IS NULL
           OR d.directory_key = dalrivio_select_directory_list.directorykey)
      AND (coalesce(dalrivio_select_directory_list.iscustomer, 0) = 0 OR d.is_customer)
      AND (coalesce(dalrivio_select_directory_list.issupplier, 0) = 0 OR d.is_supplier)
      AND (coalesce(dalrivio_select_directory_list.isroadcarrier, 0) = 0 OR d.is_road_carrier)
      AND (coalesce(dalrivio_select_directory_list.iscollectdeliveryfavorite, 0) = 0
           OR d.is_collect_delivery_favorite)
    ORDER BY d.name, d.directory_key;
$$;

-- DALRIVIO_Select_Loads [@BookingKey] [@TripKey] [@LoadKey]: the current loads of a booking (FBookings,
-- booking forms), of a trip (FTrips, FTripManager) or one load (FLoad). TripKey 1 is "no trip";
-- Carrier, DriverSurName and Vehicle come from the trip. StatusKey is the booking's status.
DROP FUNCTION IF EXISTS dalrivio_select_loads CASCADE;
CREATE FUNCTION dalrivio_select_loads(bookingkey integer DEFAULT NULL, tripkey integer DEFAULT NULL,
                                      loadkey integer DEFAULT NULL)
RETURNS TABLE ("LoadKey" integer, "BookingKey" integer, "BookingItemKey" integer, "TripKey" integer,
               "LoadStatus" integer, "StatusKey" integer, "Hazardous" integer, "EmailSent" boolean,
               "MobileStatus" integer, "Vehicle" text, "Carrier" text, "DriverSurName" text,
               "CustomersRate" numeric, "ActualRate" numeric, "UnitTrailerNo" text,
               "CustomerName" text, "CustomerReference" text, "CustomerContact" text,
               "Quantity" integer, "PackageDescription" text, "Description" text, "Instructions" text,
               "Weight" integer, "Deck" numeric, "Cube" numeric,
               "CollectName" text, "CollectAddress1" text, "CollectAddress2" text, "CollectAddress3" text,
               "CollectTown" text, "CollectCounty" text, "CollectPostcode" text, "CollectCountry" text,
               "CollectReference" text, "CollectDate" date,
               "DeliverName" text, "DeliverAddress1" text, "DeliverAddress2" text, "DeliverAddress3" text,
               "DeliverTown" text, "DeliverCounty" text, "DeliverPostcode" text, "DeliverCountry" text,
               "DeliverReference" text, "DeliverDate" date,
               "OriginCustomsCode" text, "DestinationCustomsCode" text)
LANGUAGE sql STABLE AS $$
    SELECT l.load_key, b.booking_key, l.booking_item_key, l.trip_key,
           l.status_key, b.status_key, b.hazardous, l.email_sent,
           l.mobile_status, v.vehicle_reg, h.name, u.surname,
           l.customers_rate, l.actual_rate, coalesce(b.unit_trailer_no, ''),
           c.name, coalesce(b.customer_reference, ''), coalesce(b.customer_contact, ''),
           l.quantity, coalesce(i.package_description, ''), coalesce(l.description, ''),
           coalesce(l.instructions, ''),
           l.weight, l.deck, l.cube,
           coalesce(l.collect_name, ''), coalesce(l.collect_address1, ''), coalesce(l.collect_address2, ''),
           coalesce(l.collect_address3, ''), coalesce(l.collect_town, ''), coalesce(l.collect_county, ''),
           coalesce(l.collect_postcode, ''), coalesce(l.collect_country, ''), coalesce(l.collect_reference, ''),
           l.collect_date,
           coalesce(l.deliver_name, ''), coalesce(l.deliver_address1, ''), coalesce(l.deliver_address2, ''),
           coalesce(l.deliver_address3, ''), coalesce(l.deliver_town, ''), coalesce(l.deliver_county, ''),
           coalesce(l.deliver_postcode, ''), coalesce(l.deliver_country, ''), coalesce(l.deliver_reference, ''),
           l.deliver_date,
           oc.customs_code, dc.customs_code
    FROM loads l
    JOIN booking_items i ON i.booking_item_key = l.booking_item_key
    JOIN bookings b ON b.booking_key = i.booking_key
    LEFT JOIN directory c ON c.directory_key = b.customer_key
    LEFT JOIN countries oc ON oc.country_key = b.country_of_origin_key
    LEFT JOIN countries dc ON dc.country_key = b.country_of_destination_key
    JOIN trips t ON t.trip_key = l.trip_key
    LEFT JOIN directory h ON h.directory_key = t.haulier_key
    LEFT JOIN vehicles v ON v.vehicle_key = t.vehicle_key
    LEFT JOIN users u ON u.user_key = t.driver_key
    WHERE l.entry_current
      AND (dalrivio_select_loads.bookingkey IS NULL OR b.booking_key = dalrivio_select_loads.bookingkey)
      AND (dalrivio_select_loads.tripkey IS NULL OR l.trip_key = dalrivio_select_loads.tripkey)
      AND (dalrivio_select_loads.loadkey IS NULL OR l.load_key = dalrivio_select_loads.loadkey)
    ORDER BY l.load_key;
$$;

-- DALRIVIO_Insert_Load (FBookingHaulageSimple's first save, FLoad create): a load of the booking
-- item, on no trip (1), status 1. @TarrifRate is the rate as text; it is stored in actual_rate.
-- Returns the new LoadKey.
DROP FUNCTION IF EXISTS dalrivio_insert_load CASCADE;
CREATE FUNCTION dalrivio_insert_load(bookingitemkey integer, quantity integer DEFAULT NULL,
    description text DEFAULT NULL, instructions text DEFAULT NULL, weight integer DEFAULT NULL,
    deck numeric DEFAULT NULL, cube numeric DEFAULT NULL, customersrate double precision DEFAULT NULL,
    tarrifrate text DEFAULT NULL,
    collectname text DEFAULT NULL, collectaddress1 text DEFAULT NULL, collectaddress2 text DEFAULT NULL,
    collectaddress3 text DEFAULT NULL, collecttown text DEFAULT NULL, collectcounty text DEFAULT NULL,
    collectpostcode text DEFAULT NULL, collectcountry text DEFAULT NULL, collectreference text DEFAULT NULL,
    collectdate timestamp DEFAULT NULL,
    delivername text DEFAULT NULL, deliveraddress1 text DEFAULT NULL, deliveraddress2 text DEFAULT NULL,
    deliveraddress3 text DEFAULT NULL, delivertown text DEFAULT NULL, delivercounty text DEFAULT NULL,
    deliverpostcode text DEFAULT NULL, delivercountry text DEFAULT NULL, deliverreference text DEFAULT NULL,
    deliverdate timestamp DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO loads (booking_item_key, quantity, description, instructions, weight, deck, cube,
                       customers_rate, actual_rate,
                       collect_name, collect_address1, collect_address2, collect_address3, collect_town,
                       collect_county, collect_postcode, collect_country, collect_reference, collect_date,
                       deliver_name, deliver_address1, deliver_address2, deliver_address3, deliver_town,
                       deliver_county, deliver_postcode, deliver_country, deliver_reference, deliver_date)
    VALUES (dalrivio_insert_load.bookingitemkey,
            coalesce(dalrivio_insert_load.quantity, 0),
            dalrivio_insert_load.description,
            dalrivio_insert_load.instructions,
            coalesce(dalrivio_insert_load.weight, 0),
            coalesce(dalrivio_insert_load.deck, 0),
            coalesce(dalrivio_insert_load.cube, 0),
            coalesce(dalrivio_insert_load.customersrate, 0),
            coalesce(nullif(trim(dalrivio_insert_load.tarrifrate), '')::numeric, 0),
            dalrivio_insert_load.collectname, dalrivio_insert_load.collectaddress1,
            dalrivio_insert_load.collectaddress2, dalrivio_insert_load.collectaddress3,
            dalrivio_insert_load.collecttown, dalrivio_insert_load.collectcounty,
            dalrivio_insert_load.collectpostcode, dalrivio_insert_load.collectcountry,
            dalrivio_insert_load.collectreference, dalrivio_insert_load.collectdate::date,
            dalrivio_insert_load.delivername, dalrivio_insert_load.deliveraddress1,
            dalrivio_insert_load.deliveraddress2, dalrivio_insert_load.deliveraddress3,
            dalrivio_insert_load.delivertown, dalrivio_insert_load.delivercounty,
            dalrivio_insert_load.deliverpostcode, dalrivio_insert_load.delivercountry,
            dalrivio_insert_load.deliverreference, dalrivio_insert_load.deliverdate::date)
    RETURNING load_key;
$$;

-- DALRIVIO_Update_Load @Loadkey (FBookingHaulageSimple's save, FLoad edit): the load's goods, rate
-- (@TarrifRate, into actual_rate) and addresses. A value left out keeps what the load has.
DROP FUNCTION IF EXISTS dalrivio_update_load CASCADE;
CREATE FUNCTION dalrivio_update_load(loadkey integer, quantity integer DEFAULT NULL,
    description text DEFAULT NULL, instructions text DEFAULT NULL, weight integer DEFAULT NULL,
    deck numeric DEFAULT NULL, cube numeric DEFAULT NULL, tarrifrate text DEFAULT NULL,
    collectname text DEFAULT NULL, collectaddress1 text DEFAULT NULL, collectaddress2 text DEFAULT NULL,
    collectaddress3 text DEFAULT NULL, collecttown text DEFAULT NULL, collectcounty text DEFAULT NULL,
    collectpostcode text DEFAULT NULL, collectcountry text DEFAULT NULL, collectreference text DEFAULT NULL,
    collectdate timestamp DEFAULT NULL,
    delivername text DEFAULT NULL, deliveraddress1 text DEFAULT NULL, deliveraddress2 text DEFAULT NULL,
    deliveraddress3 text DEFAULT NULL, delivertown text DEFAULT NULL, delivercounty text DEFAULT NULL,
    deliverpostcode text DEFAULT NULL, delivercountry text DEFAULT NULL, deliverreference text DEFAULT NULL,
    deliverdate timestamp DEFAULT NULL)
RETURNS void
LANGUAGE sql AS $$
    UPDATE loads SET
        quantity          = coalesce(dalrivio_update_load.quantity, quantity),
        description       = coalesce(dalrivio_update_load.description, description),
        instructions      = coalesce(dalrivio_update_load.instructions, instructions),
        weight            = coalesce(dalrivio_update_load.weight, weight),
        deck              = coalesce(dalrivio_update_load.deck, deck),
        cube              = coalesce(dalrivio_update_load.cube, cube),
        actual_rate       = coalesce(nullif(trim(dalrivio_update_load.tarrifrate), '')::numeric, actual_rate),
        collect_name      = coalesce(dalrivio_update_load.collectname, collect_name),
        collect_address1  = coalesce(dalrivio_update_load.collectaddress1, collect_address1),
        collect_address2  = coalesce(dalrivio_update_load.collectaddress2, collect_address2),
        collect_address3  = coalesce(dalrivio_update_load.collectaddress3, collect_address3),
        collect_town      = coalesce(dalrivio_update_load.collecttown, collect_town),
        collect_county    = coalesce(dalrivio_update_load.collectcounty, collect_county),
        collect_postcode  = coalesce(dalrivio_update_load.collectpostcode, collect_postcode),
        collect_country   = coalesce(dalrivio_update_load.collectcountry, collect_country),
        collect_reference = coalesce(dalrivio_update_load.collectreference, collect_reference),
        collect_date      = coalesce(dalrivio_update_load.collectdate::date, collect_date),
        deliver_name      = coalesce(dalrivio_update_load.delivername, deliver_name),
        deliver_address1  = coalesce(dalrivio_update_load.deliveraddress1, deliver_address1),
        deliver_address2  = coalesce(dalrivio_update_load.deliveraddress2, deliver_address2),
        deliver_address3  = coalesce(dalrivio_update_load.deliveraddress3, deliver_address3),
        deliver_town      = coalesce(dalrivio_update_load.delivertown, deliver_town),
        deliver_county    = coalesce(dalrivio_update_load.delivercounty, deliver_county),
        deliver_postcode  = coalesce(dalrivio_update_load.deliverpostcode, deliver_postcode),
        deliver_country   = coalesce(dalrivio_update_load.delivercountry, deliver_country),
        deliver_reference = coalesce(dalrivio_update_load.deliverreference, deliver_reference),
        deliver_date      = coalesce(dalrivio_update_load.deliverdate::date, deliver_date)
    WHERE load_key = dalrivio_update_load.loadkey;
$$;

-- DALRIVIO_Select_Documents @BookingKey (booking forms count the rows; FBookingDocuments lists
-- them). DocumentType is the type's description; FileName is what FBookingDocuments copies from
-- the share.
DROP FUNCTION IF EXISTS dalrivio_select_documents CASCADE;
CREATE FUNCTION dalrivio_select_documents(bookingkey integer)
RETURNS TABLE ("DocumentKey" integer, "DocumentType" text, "FileName" text, "CloudFileName" text,
               "Comment" text, "AddedBy" text, "DateAdded" timestamp)
LANGUAGE sql STABLE AS $$
    SELECT d.document_key, t.description, d.file_name, d.cloud_file_name,
           d.comment, d.added_by, d.entry_created_on
    FROM documents d
    LEFT JOIN document_types t ON t.document_type_key = d.document_type_key
    WHERE d.booking_key = dalrivio_select_documents.bookingkey
    ORDER BY d.document_key;
$$;

-- DALRIVIO_Select_Trip_Schedule @FromDate @ToDate (FTripSchedule): the trips that start on or after
-- FromDate and before ToDate, with their loads counted. Trip 1 ("no trip") is left out.
DROP FUNCTION IF EXISTS dalrivio_select_trip_schedule CASCADE;
CREATE FUNCTION dalrivio_select_trip_schedule(fromdate timestamp, todate timestamp)
RETURNS TABLE ("TripKey" integer, "TripStartDate" date, "VehicleReg" text, "DriverName" text,
               "Carrier" text, "TotalLoads" integer, "LoadsDelivered" integer, "Weight" integer,
               "TripInstructions" text)
LANGUAGE sql STABLE AS $$
    SELECT t.trip_key, t.trip_start_date, v.vehicle_reg,
           trim(coalesce(u.first_name, '') || ' ' || coalesce(u.surname, '')), h.name,
           count(l.load_key)::integer,
           count(l.load_key) FILTER (WHERE l.status_key = 4)::integer,
           coalesce(sum(l.weight), 0)::integer,
           t.trip_instructions
    FROM trips t
    LEFT JOIN vehicles v ON v.vehicle_key = t.vehicle_key
    LEFT JOIN users u ON u.user_key = t.driver_key
    LEFT JOIN directory h ON h.directory_key = t.haulier_key
    LEFT JOIN loads l ON l.trip_key = t.trip_key AND l.entry_current
    WHERE t.entry_current
      AND t.trip_key <> 1
      AND t.trip_start_date >= dalrivio_select_trip_schedule.fromdate::date
      AND t.trip_start_date < dalrivio_select_trip_schedule.todate::date
    GROUP BY t.trip_key, v.vehicle_reg, u.first_name, u.surname, h.name
    ORDER BY t.trip_start_date, t.trip_key;
$$;

-- DALRIVIO_Insert_CostRevenue_Description @CostRevenueTypeKey @Code @Description
-- (FCostRevenueDescription): a description for revenue (1) or cost (2) lines. Returns its key.
DROP FUNCTION IF EXISTS dalrivio_insert_costrevenue_description CASCADE;
CREATE FUNCTION dalrivio_insert_costrevenue_description(costrevenuetypekey integer, code text,
                                                        description text)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO cost_revenue_descriptions (cost_revenue_type_key, code, description)
    VALUES (dalrivio_insert_costrevenue_description.costrevenuetypekey,
            upper(trim(dalrivio_insert_costrevenue_description.code)),
            upper(trim(dalrivio_insert_costrevenue_description.description)))
    RETURNING description_key;
$$;

-- DALRIVIO_Select_Booking_InvoicesV2 [@CustomerKey] (FInvoicing, XInvoiceList): the open revenue
-- lines of complete bookings (status 4), one row per line, for one customer or all. Name is the
-- booking's customer; "Mark As Invoiced" marks each CostRevenueKey.
DROP FUNCTION IF EXISTS dalrivio_select_booking_invoicesv2 CASCADE;
CREATE FUNCTION dalrivio_select_booking_invoicesv2(customerkey integer DEFAULT NULL)
RETURNS TABLE ("BookingKey" integer, "Name" text, "CustomerReference" text, "CollectTown" text,
               "DeliverTown" text, "DeliverDate" date, "LocalAmount" numeric, "CostRevenueKey" integer)
LANGUAGE sql STABLE AS $$
    SELECT b.booking_key, c.name, coalesce(b.customer_reference, ''), coalesce(b.collect_town, ''),
           coalesce(b.deliver_town, ''), b.deliver_date, cr.local_amount, cr.cost_revenue_key
    FROM cost_revenue cr
    JOIN bookings b ON b.booking_key = cr.booking_key
    LEFT JOIN directory c ON c.directory_key = b.customer_key
    WHERE cr.entry_current
      AND cr.cost_revenue_type_key = 1
      AND cr.payment_status_key = 1
      AND b.entry_current
      AND b.status_key = 4
      AND (dalrivio_select_booking_invoicesv2.customerkey IS NULL
           OR b.customer_key = dalrivio_select_booking_invoicesv2.customerkey)
    ORDER BY c.name, b.booking_key, cr.cost_revenue_key;
$$;
