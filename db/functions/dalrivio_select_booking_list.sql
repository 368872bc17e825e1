-- DALRIVIO_Select_Booking_List [@CustomerKey] [@FromDate] [@ToDate] | @BookingKey: the current bookings
-- made from @FromDate to before @ToDate (FBookings sends the To day + 1), of one customer or all,
-- newest first; or the one booking (the booking forms read every field of its row). Revenue and
-- Cost are the sums of the booking's revenue (positive) and cost (negative) lines; PackageQuantity,
-- Weight, DeckMetres and Volume the sums of its items. Text is never NULL (the forms assign it to .Text).
DROP FUNCTION IF EXISTS dalrivio_select_booking_list CASCADE;
CREATE FUNCTION dalrivio_select_booking_list(customerkey integer DEFAULT NULL, fromdate timestamp DEFAULT NULL,
                                             todate timestamp DEFAULT NULL, bookingkey integer DEFAULT NULL)
RETURNS TABLE ("BookingKey" integer, "StatusKey" integer, "Hazardous" integer, "CustomerKey" integer,
               "CustomerName" text, "CustomerContact" text, "CustomerReference" text,
               "FinanceComplete" boolean, "BookingComplete" boolean, "UnitTrailerNo" text, "LoadType" integer,
               "BookingNotes" text, "CountryOfOriginKey" integer, "CountryOfDestinationKey" integer,
               "OriginCustomsCode" text, "DestinationCustomsCode" text,
               "CollectName" text, "CollectAddress1" text, "CollectAddress2" text, "CollectAddress3" text,
               "CollectTown" text, "CollectCounty" text, "CollectPostcode" text, "CollectCountry" text,
               "CollectReference" text, "CollectDate" date,
               "DeliverName" text, "DeliverAddress1" text, "DeliverAddress2" text, "DeliverAddress3" text,
               "DeliverTown" text, "DeliverCounty" text, "DeliverPostcode" text, "DeliverCountry" text,
               "DeliverReference" text, "DeliverDate" date,
               "Revenue" numeric, "Cost" numeric, "PackageQuantity" integer, "Weight" integer,
               "DeckMetres" numeric, "Volume" numeric, "EntryCreatedOn" timestamp)
LANGUAGE sql STABLE AS $$
    SELECT b.booking_key, b.status_key, b.hazardous, b.customer_key,
           coalesce(d.name, ''), coalesce(b.customer_contact, ''), coalesce(b.customer_reference, ''),
           b.finance_complete, b.booking_complete, coalesce(b.unit_trailer_no, ''), b.load_type,
           coalesce(b.booking_notes, ''), b.country_of_origin_key, b.country_of_destination_key,
           coalesce(o.customs_code, ''), coalesce(t.customs_code, ''),
           coalesce(b.collect_name, ''), coalesce(b.collect_address1, ''), coalesce(b.collect_address2, ''),
           coalesce(b.collect_address3, ''), coalesce(b.collect_town, ''), coalesce(b.collect_county, ''),
           coalesce(b.collect_postcode, ''), coalesce(b.collect_country, ''), coalesce(b.collect_reference, ''),
           b.collect_date,
           coalesce(b.deliver_name, ''), coalesce(b.deliver_address1, ''), coalesce(b.deliver_address2, ''),
           coalesce(b.deliver_address3, ''), coalesce(b.deliver_town, ''), coalesce(b.deliver_county, ''),
           coalesce(b.deliver_postcode, ''), coalesce(b.deliver_country, ''), coalesce(b.deliver_reference, ''),
           b.deliver_date,
           coalesce((SELECT sum(cr.local_amount) FROM cost_revenue cr
                     WHERE cr.booking_key = b.booking_key AND cr.entry_current AND cr.cost_revenue_type_key = 1), 0),
           coalesce((SELECT sum(cr.local_amount) FROM cost_revenue cr
                     WHERE cr.booking_key = b.booking_key AND cr.entry_current AND cr.cost_revenue_type_key = 2), 0),
           coalesce(i.quantity, 0)::integer, coalesce(i.weight, 0)::integer, coalesce(i.deck_metres, 0), coalesce(i.volume, 0),
           b.entry_created_on
    FROM bookings b
    LEFT JOIN directory d ON d.directory_key = b.customer_key
    LEFT JOIN countries o ON o.country_key = b.country_of_origin_key
    LEFT JOIN countries t ON t.country_key = b.country_of_destination_key
    LEFT JOIN LATERAL (SELECT sum(bi.quantity) AS quantity, sum(bi.weight) AS weight,
                              sum(bi.deck_metres) AS deck_metres, sum(bi.volume) AS volume
                       FROM booking_items bi WHERE bi.booking_key = b.booking_key AND bi.entry_current) i ON true
    WHERE b.entry_current
      AND (dalrivio_select_booking_list.bookingkey IS NULL OR b.booking_key = dalrivio_select_booking_list.bookingkey)
      AND (dalrivio_select_booking_list.customerkey IS NULL OR b.customer_key = dalrivio_select_booking_list.customerkey)
      AND (dalrivio_select_booking_list.fromdate IS NULL OR b.entry_created_on >= dalrivio_select_booking_list.fromdate)
      AND (dalrivio_select_booking_list.todate IS NULL OR b.entry_created_on < dalrivio_select_booking_list.todate)
    ORDER BY b.booking_key DESC;
$$;
