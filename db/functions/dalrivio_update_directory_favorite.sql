-- DALRIVIO_Update_Directory_Favorite @DirectoryKey [@IscollectFavorite] (the booking forms' favourite
-- buttons, collect and deliver alike): makes the entry a collect/delivery favourite, so it is in
-- the booking forms' collect and deliver lists.
DROP FUNCTION IF EXISTS dalrivio_update_directory_favorite CASCADE;
CREATE FUNCTION dalrivio_update_directory_favorite(directorykey integer, iscollectfavorite integer DEFAULT NULL)
RETURNS void
LANGUAGE sql AS $$
    UPDATE directory SET is_collect_delivery_favorite = (coalesce(dalrivio_update_directory_favorite.iscollectfavorite, 1) = 1)
    WHERE directory_key = dalrivio_update_directory_favorite.directorykey;
$$;
