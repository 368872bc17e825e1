-- DALRIVIO_Insert_UsersGroups @UserKey @GroupKey (FUserAddToGroup): makes the user a current
-- member of the group and returns the membership's key. A membership removed before is made
-- current again rather than added twice. Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_insert_usersgroups CASCADE;
CREATE FUNCTION dalrivio_insert_usersgroups(userkey integer, groupkey integer)
RETURNS integer
LANGUAGE plpgsql AS $$
DECLARE
    membership integer;
BEGIN
    UPDATE users_groups m SET is_current = true
    WHERE m.user_key = userkey AND m.group_key = groupkey
    RETURNING m.users_group_key INTO membership;
    IF membership IS NULL THEN
        INSERT INTO users_groups (user_key, group_key) VALUES (userkey, groupkey)
        RETURNING users_group_key INTO membership;
    END IF;
    RETURN membership;
END;
$$;
