-- DALRIVIO_Select_Events_List [@BookingKey] [@FromDate] [@ToDate] [@EventType]: the events of a
-- booking (FBookingEvents), or those dated from FromDate to ToDate, both days included, of one type
-- or all (FTools). EventDescription is the event type's description (captioned "Event Type");
-- the event's own text, the comment, is answered as "EventDesciption" (sic), the name both grids
-- bind. EventType is the type key.
DROP FUNCTION IF EXISTS dalrivio_select_events_list CASCADE;
CREATE FUNCTION dalrivio_select_events_list(bookingkey integer DEFAULT NULL, fromdate timestamp DEFAULT NULL,
                                            todate timestamp DEFAULT NULL, eventtype integer DEFAULT NULL)
RETURNS TABLE ("EventKey" integer, "EventDate" timestamp, "EventDescription" text, "EventBy" text,
               "EventReference" integer, "EventDesciption" text, "EventType" integer, "BookingKey" integer)
LANGUAGE sql STABLE AS $$
    SELECT e.event_key, e.event_date, t.event_description, coalesce(e.event_by, ''),
           e.event_reference, coalesce(e.event_description, ''), e.event_type_key, e.booking_key
    FROM events e
    JOIN event_types t ON t.event_type_key = e.event_type_key
    WHERE (dalrivio_select_events_list.bookingkey IS NULL OR e.booking_key = dalrivio_select_events_list.bookingkey)
      AND (dalrivio_select_events_list.fromdate IS NULL OR e.event_date >= dalrivio_select_events_list.fromdate::date)
      AND (dalrivio_select_events_list.todate IS NULL OR e.event_date < dalrivio_select_events_list.todate::date + 1)
      AND (dalrivio_select_events_list.eventtype IS NULL OR e.event_type_key = dalrivio_select_events_list.eventtype)
    ORDER BY e.event_date, e.event_key;
$$;
