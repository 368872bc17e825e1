-- DALRIVIO_Select_Booking_List [@CustomerKey] [@FromDate] [@ToDate] [@BookingKey]: the current
-- bookings booked (entry_created_on) on or after FromDate and before ToDate (FBookings sends the To
-- date plus one day), for one customer or all, newest first; or the one booking with that key
-- (FBookings' find, the booking forms). Revenue and Cost (negative) come from the booking's current
-- cost/revenue lines (FBookings' grid adds them up as its P/L); PackageQuantity, Weight, DeckMetres
-- and Volume are the sums of its current items. Texts are never NULL, since the booking forms put
-- them straight into .Text. The row type is also what _FromCustomerRef and _IncompleteBookings
-- answer. Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_select_booking_list CASCADE;
DROP TYPE IF EXISTS dalrivio_select_booking_list_row CASCADE;
CREATE TYPE dalrivio_select_booking_list_row AS (
               "BookingKey" integer, "StatusKey" integer, "Hazardous" integer, "CustomerKey" integer,
               "CustomerName" text, "CustomerReference" text, "CustomerContact" text,
               "Revenue" numeric, "Cost" numeric,
               "FinanceComplete" boolean, "BookingComplete" boolean, "UnitTrailerNo" text, "LoadType" integer,
               "BookingNotes" text,
               "CollectName" text, "CollectAddress1" text, "CollectAddress2" text, "CollectAddress3" text,
               "CollectTown" text, "CollectCounty" text, "CollectPostcode" text, "CollectCountry" text,
               "CollectReference" text, "CollectDate" date,
               "DeliverName" text, "DeliverAddress1" text, "DeliverAddress2" text, "DeliverAddress3" text,
               "DeliverTown" text, "DeliverCounty" text, "DeliverPostcode" text, "DeliverCountry" text,
               "DeliverReference" text, "DeliverDate" date,
               "PackageQuantity" integer, "Weight" integer, "DeckMetres" numeric, "Volume" numeric,
               "CountryOfOriginKey" integer, "CountryOfDestinationKey" integer,
               "OriginCustomsCode" text, "DestinationCustomsCode" text, "EntryCreatedOn" timestamp);
CREATE FUNCTION dalrivio_select_booking_list(customerkey integer DEFAULT NULL, fromdate timestamp DEFAULT NULL,
                                             todate timestamp DEFAULT NULL, bookingkey integer DEFAULT NULL)
RETURNS SETOF dalrivio_select_booking_list_row
LANGUAGE sql STABLE AS $$
    SELECT b.booking_key, b.status_key, b.hazardous, b.customer_key,
           coalesce(c.name, ''), coalesce(b.customer_reference, ''), coalesce(b.customer_contact, ''),
           coalesce(f.revenue, 0.00), coalesce(f.cost, 0.00),
           b.finance_complete, b.booking_complete, coalesce(b.unit_trailer_no, ''), b.load_type,
           coalesce(b.booking_notes, ''),
           coalesce(b.collect_name, ''), coalesce(b.collect_address1, ''), coalesce(b.collect_address2, ''),
           coalesce(b.collect_address3, ''), coalesce(b.collect_town, ''), coalesce(b.collect_county, ''),
           coalesce(b.collect_postcode, ''), coalesce(b.collect_country, ''), coalesce(b.collect_reference, ''),
           b.collect_date,
           coalesce(b.deliver_name, ''), coalesce(b.deliver_address1, ''), coalesce(b.deliver_address2, ''),
           coalesce(b.deliver_address3, ''), coalesce(b.deliver_town, ''), coalesce(b.deliver_county, ''),
           coalesce(b.deliver_postcode, ''), coalesce(b.deliver_country, ''), coalesce(b.deliver_reference, ''),
           b.deliver_date,
           coalesce(i.quantity, 0)::integer, coalesce(i.weight, 0)::integer, coalesce(i.deck, 0), coalesce(i.volume, 0),
           b.country_of_origin_key, b.country_of_destination_key,
           coalesce(oc.customs_code, ''), coalesce(dc.customs_code, ''), b.entry_created_on
    FROM bookings b
    LEFT JOIN directory c ON c.directory_key = b.customer_key
    LEFT JOIN countries oc ON oc.country_key = b.country_of_origin_key
    LEFT JOIN countries dc ON dc.country_key = b.country_of_destination_key
    LEFT JOIN (SELECT cr.booking_key,
                      sum(cr.local_amount) FILTER (WHERE cr.cost_revenue_type_key = 1) AS revenue,
                      sum(cr.local_amount) FILTER (WHERE cr.cost_revenue_type_key = 2) AS cost
               FROM cost_revenue cr WHERE cr.entry_current GROUP BY cr.booking_key) f
           ON f.booking_key = b.booking_key
    LEFT JOIN (SELECT bi.booking_key, sum(bi.quantity) AS quantity, sum(bi.weight) AS weight,
                      sum(bi.deck_metres) AS deck, sum(bi.volume) AS volume
               FROM booking_items bi WHERE bi.entry_current GROUP BY bi.booking_key) i
           ON i.booking_key = b.booking_key
    WHERE b.entry_current
      AND (dalrivio_select_booking_list.bookingkey IS NULL OR b.booking_key = dalrivio_select_booking_list.bookingkey)
      AND (dalrivio_select_booking_list.customerkey IS NULL OR b.customer_key = dalrivio_select_booking_list.customerkey)
      AND (dalrivio_select_booking_list.fromdate IS NULL OR b.entry_created_on >= dalrivio_select_booking_list.fromdate)
      AND (dalrivio_select_booking_list.todate IS NULL OR b.entry_created_on < dalrivio_select_booking_list.todate)
    ORDER BY b.booking_key DESC;
$$;
