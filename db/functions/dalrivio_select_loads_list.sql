-- DALRIVIO_Select_Loads_List (FTrips' load list): the current loads collected on or after
-- @FromDate and before @ToDate, of customer @CustomerKey (none: all), in direction @Direction
-- ("EXPORT SHUNTS": from the home country @CustomsCode to another, "IMPORT SHUNTS": from another
-- to it, "ALL" or none: any); or, given @CustomerReference alone, the loads of the bookings whose
-- customer reference holds that text (case ignored). The columns are those the trips grid binds,
-- as DALRIVIO_Select_Loads gives them.
DROP FUNCTION IF EXISTS dalrivio_select_loads_list CASCADE;
CREATE FUNCTION dalrivio_select_loads_list(customerkey integer DEFAULT NULL, fromdate timestamp DEFAULT NULL,
    todate timestamp DEFAULT NULL, direction text DEFAULT NULL, customscode text DEFAULT NULL,
    customerreference text DEFAULT NULL)
RETURNS TABLE ("LoadKey" integer, "BookingKey" integer, "TripKey" integer, "LoadStatus" integer,
               "StatusKey" integer, "Hazardous" integer, "EmailSent" boolean, "MobileStatus" integer,
               "Vehicle" text, "Carrier" text, "CustomersRate" numeric, "ActualRate" numeric,
               "UnitTrailerNo" text, "CustomerName" text, "CustomerReference" text, "CustomerContact" text,
               "Instructions" text, "Weight" integer, "Deck" numeric, "Cube" numeric,
               "CollectName" text, "CollectTown" text, "CollectPostcode" text, "CollectDate" date,
               "DeliverName" text, "DeliverTown" text, "DeliverPostcode" text, "DeliverDate" date,
               "OriginCustomsCode" text, "DestinationCustomsCode" text)
LANGUAGE sql STABLE AS $$
    SELECT l.load_key, b.booking_key, l.trip_key, l.status_key,
           b.status_key, b.hazardous, l.email_sent, l.mobile_status,
           v.vehicle_reg, h.name, l.customers_rate, l.actual_rate,
           coalesce(b.unit_trailer_no, ''), c.name, coalesce(b.customer_reference, ''),
           coalesce(b.customer_contact, ''), coalesce(l.instructions, ''), l.weight, l.deck, l.cube,
           coalesce(l.collect_name, ''), coalesce(l.collect_town, ''), coalesce(l.collect_postcode, ''),
           l.collect_date,
           coalesce(l.deliver_name, ''), coalesce(l.deliver_town, ''), coalesce(l.deliver_postcode, ''),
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
    WHERE l.entry_current AND b.entry_current
      AND (dalrivio_select_loads_list.fromdate IS NULL OR l.collect_date >= dalrivio_select_loads_list.fromdate::date)
      AND (dalrivio_select_loads_list.todate IS NULL OR l.collect_date < dalrivio_select_loads_list.todate::date)
      AND (dalrivio_select_loads_list.customerkey IS NULL OR b.customer_key = dalrivio_select_loads_list.customerkey)
      AND (dalrivio_select_loads_list.customerreference IS NULL
           OR strpos(upper(b.customer_reference), upper(trim(dalrivio_select_loads_list.customerreference))) > 0)
      AND CASE upper(coalesce(dalrivio_select_loads_list.direction, 'ALL'))
            WHEN 'EXPORT SHUNTS' THEN oc.customs_code = dalrivio_select_loads_list.customscode
                                      AND dc.customs_code IS DISTINCT FROM dalrivio_select_loads_list.customscode
            WHEN 'IMPORT SHUNTS' THEN dc.customs_code = dalrivio_select_loads_list.customscode
                                      AND oc.customs_code IS DISTINCT FROM dalrivio_select_loads_list.customscode
            ELSE true END
    ORDER BY l.collect_date, l.load_key;
$$;
