-- DALRIVIO_Insert_UserGroup @GroupName (FUsersGroupAdd): adds a group and returns its key.
-- Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_insert_usergroup CASCADE;
CREATE FUNCTION dalrivio_insert_usergroup(groupname text)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO user_groups (group_name) VALUES (groupname) RETURNING group_key;
$$;
