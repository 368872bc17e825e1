-- DALRIVIO_Select_Package_List [@IsCurrent] (the simple form, FBookingItemAdd): the packages by
-- description, only the current ones when @IsCurrent is 1. Items store the description text.
DROP FUNCTION IF EXISTS dalrivio_select_package_list CASCADE;
CREATE FUNCTION dalrivio_select_package_list(iscurrent integer DEFAULT NULL)
RETURNS TABLE ("PackageKey" integer, "PackageDescription" text, "IsCurrent" integer)
LANGUAGE sql STABLE AS $$
    SELECT p.package_key, p.package_description, p.is_current
    FROM packages p
    WHERE dalrivio_select_package_list.iscurrent IS NULL OR p.is_current = dalrivio_select_package_list.iscurrent
    ORDER BY p.package_description;
$$;
