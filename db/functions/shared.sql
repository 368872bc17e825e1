-- The procedures that the shared code calls: FLogin's user look-up, ClsDALRIVIOUtilities
-- (AuthoriseUser and the country look-ups, also used by FDirectory, FDirectoryEntry and
-- FLocations) and RateCalculator's BringTransafe tariff. Conventions: db/schema.sql.
-- Inside a function a parameter is written with the function's name in front
-- (dalrivio_select_user_list.email), because a column of the same name would win.

-- DALRIVIO_Select_User_List @Email (FLogin): the user with that e-mail, compared without regard
-- to case. FLogin reads UserKey and Password from the first row.
DROP FUNCTION IF EXISTS dalrivio_select_user_list CASCADE;
CREATE FUNCTION dalrivio_select_user_list(email text)
RETURNS TABLE ("UserKey" integer, "FirstName" text, "Surname" text, "Email" text, "Password" text,
               "Mobile" text, "Comment" text, "EntryCreatedOn" timestamp, "EntryCurrent" boolean)
LANGUAGE sql STABLE AS $$
    SELECT u.user_key, u.first_name, u.surname, u.email, u.password, u.mobile, u.comment,
           u.entry_created_on, u.entry_current
    FROM users u
    WHERE lower(u.email) = lower(trim(dalrivio_select_user_list.email))
    ORDER BY u.user_key;
$$;

-- DALRIVIO_Select_UsersGroups_List @UserKey (AuthoriseUser, FUsers "Member of"): the groups the
-- user is currently a member of.
DROP FUNCTION IF EXISTS dalrivio_select_usersgroups_list CASCADE;
CREATE FUNCTION dalrivio_select_usersgroups_list(userkey integer)
RETURNS TABLE ("GroupKey" integer, "GroupMember" text)
LANGUAGE sql STABLE AS $$
    SELECT g.group_key, g.group_name
    FROM users_groups m
    JOIN user_groups g ON g.group_key = m.group_key
    WHERE m.user_key = dalrivio_select_usersgroups_list.userkey
      AND m.is_current
    ORDER BY g.group_key;
$$;

-- DALRIVIO_Select_Country_List [@CustomsCode] [@CountryKey]: all countries by name, or the one
-- with that customs code (case and surrounding spaces ignored) or key.
DROP FUNCTION IF EXISTS dalrivio_select_country_list CASCADE;
CREATE FUNCTION dalrivio_select_country_list(customscode text DEFAULT NULL, countrykey integer DEFAULT NULL)
RETURNS TABLE ("CountryKey" integer, "FlagImage" bytea, "CountryName" text, "CurrencyName" text,
               "ISOCode" text, "CustomsCode" text, "EU" boolean)
LANGUAGE sql STABLE AS $$
    SELECT c.country_key, c.flag_image, c.country_name, cur.currency_name,
           c.iso_code, c.customs_code, c.eu
    FROM countries c
    LEFT JOIN currencies cur ON cur.currency_key = c.currency_key
    WHERE (dalrivio_select_country_list.customscode IS NULL
           OR upper(c.customs_code) = upper(trim(dalrivio_select_country_list.customscode)))
      AND (dalrivio_select_country_list.countrykey IS NULL
           OR c.country_key = dalrivio_select_country_list.countrykey)
    ORDER BY c.country_name;
$$;

-- The tariff procedures are read with ExecuteScalar (or, for the zone, a reader). Each answers at
-- most one value; when nothing matches it answers no row, which RateCalculator turns into its
-- own message (no weight band: "Weight invalid - ...").

-- Select_BringTransafe_Tariff_Weights @FromWeight @ToWeight (the same weight): the band's id.
DROP FUNCTION IF EXISTS select_bringtransafe_tariff_weights CASCADE;
CREATE FUNCTION select_bringtransafe_tariff_weights(fromweight integer, toweight integer)
RETURNS TABLE ("WeightID" integer)
LANGUAGE sql STABLE AS $$
    SELECT w.weight_id
    FROM tariff_weights w
    WHERE w.from_weight <= select_bringtransafe_tariff_weights.fromweight
      AND w.to_weight >= select_bringtransafe_tariff_weights.toweight
    ORDER BY w.weight_id
    LIMIT 1;
$$;

-- Select_BringTransafe_Tariff_Postcode_Zone @Postcode (an outward-code prefix): the zone of the
-- prefix, compared without regard to case.
DROP FUNCTION IF EXISTS select_bringtransafe_tariff_postcode_zone CASCADE;
CREATE FUNCTION select_bringtransafe_tariff_postcode_zone(postcode text)
RETURNS TABLE ("Zone" integer)
LANGUAGE sql STABLE AS $$
    SELECT z.zone
    FROM tariff_postcode_zones z
    WHERE upper(z.postcode) = upper(select_bringtransafe_tariff_postcode_zone.postcode)
    ORDER BY z.tariff_postcode_zone_key;
$$;

-- Select_BringTransafe_Tariff_Collection_Price @WeightID @ZoneID: the collection price.
DROP FUNCTION IF EXISTS select_bringtransafe_tariff_collection_price CASCADE;
CREATE FUNCTION select_bringtransafe_tariff_collection_price(weightid integer, zoneid integer)
RETURNS TABLE ("Price" numeric)
LANGUAGE sql STABLE AS $$
    SELECT p.price
    FROM tariff_collection_prices p
    WHERE p.weight_id = select_bringtransafe_tariff_collection_price.weightid
      AND p.zone_id = select_bringtransafe_tariff_collection_price.zoneid;
$$;

-- Select_BringTransafe_Tariff_Delivery_Price @WeightID @ZoneID: the delivery price.
DROP FUNCTION IF EXISTS select_bringtransafe_tariff_delivery_price CASCADE;
CREATE FUNCTION select_bringtransafe_tariff_delivery_price(weightid integer, zoneid integer)
RETURNS TABLE ("Price" numeric)
LANGUAGE sql STABLE AS $$
    SELECT p.price
    FROM tariff_delivery_prices p
    WHERE p.weight_id = select_bringtransafe_tariff_delivery_price.weightid
      AND p.zone_id = select_bringtransafe_tariff_delivery_price.zoneid;
$$;
