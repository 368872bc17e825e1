-- DALRIVIO_Update_UsersGroups @UserKey @UserGroupKey @Current (FUsers, remove from a group):
-- sets whether the user's membership of the group (@UserGroupKey is the group's key) is current.
-- Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_update_usersgroups CASCADE;
CREATE FUNCTION dalrivio_update_usersgroups(userkey integer, usergroupkey integer, current boolean)
RETURNS void
LANGUAGE sql AS $$
    UPDATE users_groups m SET is_current = dalrivio_update_usersgroups.current
    WHERE m.user_key = userkey AND m.group_key = usergroupkey;
$$;
