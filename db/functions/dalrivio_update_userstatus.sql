-- DALRIVIO_Update_UserStatus @UserKey @IsActive (FUsers, make active / inactive).
-- Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_update_userstatus CASCADE;
CREATE FUNCTION dalrivio_update_userstatus(userkey integer, isactive boolean)
RETURNS void
LANGUAGE sql AS $$
    UPDATE users SET entry_current = isactive WHERE user_key = userkey;
$$;
