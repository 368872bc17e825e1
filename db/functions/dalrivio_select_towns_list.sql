-- DALRIVIO_Select_Towns_List (FLocations, FTownLookUp): every town by name, with the lower-case
-- column names the grids bind. Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_select_towns_list CASCADE;
CREATE FUNCTION dalrivio_select_towns_list()
RETURNS TABLE (name text, county text, country text, postcode_sector text, grid_reference text,
               easting integer, northing integer, latitude numeric, longitude numeric, type text,
               nuts_region text)
LANGUAGE sql STABLE AS $$
    SELECT t.name, t.county, t.country, t.postcode_sector, t.grid_reference, t.easting, t.northing,
           t.latitude, t.longitude, t.type, t.nuts_region
    FROM towns t
    ORDER BY t.name, t.town_key;
$$;
