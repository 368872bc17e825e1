-- DALRIVIO_Select_User_List_V2 [@IsActive] (FUsers users grid): every user but "none" (key 1), or
-- only the active or inactive ones. Grid: UserKey, FirstName, Surname, Email, Mobile, Comment,
-- EntryCreatedOn, EntryCurrent (compared with True).
DROP FUNCTION IF EXISTS dalrivio_select_user_list_v2 CASCADE;
CREATE FUNCTION dalrivio_select_user_list_v2(isactive boolean DEFAULT NULL)
RETURNS TABLE ("UserKey" integer, "FirstName" text, "Surname" text, "Email" text, "Mobile" text,
               "Comment" text, "EntryCreatedOn" timestamp, "EntryCurrent" boolean)
LANGUAGE sql STABLE AS $$
    SELECT u.user_key, u.first_name, u.surname, u.email, u.mobile, u.comment,
           u.entry_created_on, u.entry_current
    FROM users u
    WHERE u.user_key <> 1
      AND (dalrivio_select_user_list_v2.isactive IS NULL OR u.entry_current = dalrivio_select_user_list_v2.isactive)
    ORDER BY u.user_key;
$$;
