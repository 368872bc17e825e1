-- Procedures that screens of several areas call: the event log, a load's status and a group's
-- members. Conventions: db/schema.sql.

-- DALRIVIO_Insert_EventV2 @EventType @EventBy @EventReference @EventDescription @BookingKey: one
-- row of the event log (booking forms, FBookings, FInvoicing, FLoads, FTrips, FVehicleReportTrips).
DROP FUNCTION IF EXISTS dalrivio_insert_eventv2 CASCADE;
CREATE FUNCTION dalrivio_insert_eventv2(eventtype integer, eventby text DEFAULT NULL,
    eventreference integer DEFAULT NULL, eventdescription text DEFAULT NULL, bookingkey integer DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO events (event_type_key, event_by, event_reference, event_description, booking_key)
    VALUES (eventtype, eventby, eventreference, eventdescription, bookingkey)
    RETURNING event_key;
$$;

-- DALRIVIO_Update_Load_Status @LoadKey @StatusKey: 1 unassigned ... 3 collected, 4 delivered.
DROP FUNCTION IF EXISTS dalrivio_update_load_status CASCADE;
CREATE FUNCTION dalrivio_update_load_status(loadkey integer, statuskey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE loads SET status_key = statuskey WHERE load_key = loadkey;
$$;

-- DALRIVIO_Select_User_GroupMembers @GroupKey: the current, active members of a group (FUsers'
-- group members; drivers, group 4, in FTripsAdd, FVehicle and FVehicleAssign).
DROP FUNCTION IF EXISTS dalrivio_select_user_groupmembers CASCADE;
CREATE FUNCTION dalrivio_select_user_groupmembers(groupkey integer)
RETURNS TABLE ("UserKey" integer, "FullName" text, "FirstName" text, "Surname" text, "Email" text)
LANGUAGE sql STABLE AS $$
    SELECT u.user_key, trim(coalesce(u.first_name, '') || ' ' || coalesce(u.surname, '')),
           u.first_name, u.surname, u.email
    FROM users_groups m
    JOIN users u ON u.user_key = m.user_key
    WHERE m.group_key = groupkey AND m.is_current AND u.entry_current
    ORDER BY u.first_name, u.surname;
$$;

-- What the four DALRIVIO_Select_Deliveries_* procedures count (FDashboard): per deliver date from
-- FromDate to ToDate (both included), the current loads of current bookings whose status is one of
-- Statuses, or, when Statuses is NULL, every status but cancelled (5). Days without such loads
-- have no row.
DROP FUNCTION IF EXISTS dalrivio_delivery_counts CASCADE;
CREATE FUNCTION dalrivio_delivery_counts(fromdate timestamp, todate timestamp, statuses integer[])
RETURNS TABLE ("DeliverDate" date, "Count" integer)
LANGUAGE sql STABLE AS $$
    SELECT l.deliver_date, count(*)::integer
    FROM loads l
    JOIN booking_items i ON i.booking_item_key = l.booking_item_key
    JOIN bookings b ON b.booking_key = i.booking_key
    WHERE l.entry_current AND b.entry_current
      AND (l.status_key = ANY (dalrivio_delivery_counts.statuses)
           OR (dalrivio_delivery_counts.statuses IS NULL AND l.status_key <> 5))
      AND l.deliver_date BETWEEN dalrivio_delivery_counts.fromdate::date
                             AND dalrivio_delivery_counts.todate::date
    GROUP BY l.deliver_date
    ORDER BY l.deliver_date;
$$;
