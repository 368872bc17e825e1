-- DALRIVIO_Select_UserGroup_List (FUsers groups grid, FUserAddToGroup): every group.
DROP FUNCTION IF EXISTS dalrivio_select_usergroup_list CASCADE;
CREATE FUNCTION dalrivio_select_usergroup_list()
RETURNS TABLE ("GroupKey" integer, "GroupName" text)
LANGUAGE sql STABLE AS $$
    SELECT g.group_key, g.group_name
    FROM user_groups g
    ORDER BY g.group_key;
$$;
