-- DALRIVIO_Update_User (FUser, existing user): writes the user's names, e-mail, mobile and
-- comment. Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_update_user CASCADE;
CREATE FUNCTION dalrivio_update_user(userkey integer, firstname text, surname text,
    email text DEFAULT NULL, mobile text DEFAULT NULL, comment text DEFAULT NULL)
RETURNS void
LANGUAGE sql AS $$
    UPDATE users u
    SET first_name = firstname,
        surname = dalrivio_update_user.surname,
        email = dalrivio_update_user.email,
        mobile = dalrivio_update_user.mobile,
        comment = dalrivio_update_user.comment
    WHERE u.user_key = userkey;
$$;
