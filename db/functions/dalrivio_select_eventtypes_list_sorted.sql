-- DALRIVIO_Select_EventTypes_List_Sorted (FTools' event type lookup): every event type by
-- description. IsCurrent is 0/1, as the "ALL" row FTools adds.
DROP FUNCTION IF EXISTS dalrivio_select_eventtypes_list_sorted CASCADE;
CREATE FUNCTION dalrivio_select_eventtypes_list_sorted()
RETURNS TABLE ("EventTypeKey" integer, "EventDescription" text, "IsCurrent" integer)
LANGUAGE sql STABLE AS $$
    SELECT et.event_type_key, et.event_description, et.is_current
    FROM event_types et
    ORDER BY et.event_description, et.event_type_key;
$$;
