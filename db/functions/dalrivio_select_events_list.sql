-- DALRIVIO_Select_Events_List [@FromDate] [@ToDate] [@EventType] [@BookingKey]: the event log
-- from @FromDate to @ToDate, of one type or all (FTools' events list), or one booking's events
-- (FBookingEvents, which sends the booking number as text), oldest first. EventDescription is the
-- type's description ("Event Type"), EventDesciption (sic) the event's own text ("Comment").
DROP FUNCTION IF EXISTS dalrivio_select_events_list CASCADE;
CREATE FUNCTION dalrivio_select_events_list(fromdate timestamp DEFAULT NULL, todate timestamp DEFAULT NULL,
    eventtype integer DEFAULT NULL, bookingkey integer DEFAULT NULL)
RETURNS TABLE ("EventKey" integer, "EventDate" timestamp, "EventDescription" text, "EventBy" text,
               "EventReference" integer, "EventDesciption" text, "EventType" integer)
LANGUAGE sql STABLE AS $$
    SELECT e.event_key, e.event_date, et.event_description, coalesce(e.event_by, ''),
           e.event_reference, coalesce(e.event_description, ''), e.event_type_key
    FROM events e
    JOIN event_types et ON et.event_type_key = e.event_type_key
    WHERE (dalrivio_select_events_list.fromdate IS NULL OR e.event_date >= dalrivio_select_events_list.fromdate)
      AND (dalrivio_select_events_list.todate IS NULL OR e.event_date <= dalrivio_select_events_list.todate)
      AND (dalrivio_select_events_list.eventtype IS NULL OR e.event_type_key = dalrivio_select_events_list.eventtype)
      AND (dalrivio_select_events_list.bookingkey IS NULL OR e.booking_key = dalrivio_select_events_list.bookingkey)
    ORDER BY e.event_date, e.event_key;
$$;
