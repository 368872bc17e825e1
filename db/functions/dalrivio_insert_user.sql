-- DALRIVIO_Insert_User (FUser, new user): adds an active user and returns its key.
-- Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_insert_user CASCADE;
CREATE FUNCTION dalrivio_insert_user(firstname text, surname text, email text DEFAULT NULL,
    mobile text DEFAULT NULL, comment text DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO users (first_name, surname, email, mobile, comment)
    VALUES (firstname, surname, email, mobile, comment)
    RETURNING user_key;
$$;
