-- DALRIVIO_Update_Load_EmailSent @LoadKey (FTrips: after the haulage note was e-mailed; the program
-- names no procedure for this): the load's "EmailSent" flag.
DROP FUNCTION IF EXISTS dalrivio_update_load_emailsent CASCADE;
CREATE FUNCTION dalrivio_update_load_emailsent(loadkey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE loads SET email_sent = true WHERE load_key = loadkey;
$$;
