-- DALRIVIO_Update_Load_Delete @LoadKey: deletes a load (FBookings' delete; the complex form's
-- Delete Load): the row stays, marked not current, so no list shows it.
DROP FUNCTION IF EXISTS dalrivio_update_load_delete CASCADE;
CREATE FUNCTION dalrivio_update_load_delete(loadkey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE loads SET entry_current = false WHERE load_key = dalrivio_update_load_delete.loadkey;
$$;
