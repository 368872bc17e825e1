-- DALRIVIO_Insert_Directory (FDirectoryEntry, new entry): adds a directory entry and returns its
-- key, which the form hands back to its caller. Editors never touched are not sent (NULL); a flag
-- not sent is false. Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_insert_directory CASCADE;
CREATE FUNCTION dalrivio_insert_directory(name text, accountno text DEFAULT NULL,
    address1 text DEFAULT NULL, address2 text DEFAULT NULL, address3 text DEFAULT NULL,
    town text DEFAULT NULL, county text DEFAULT NULL, countrykey integer DEFAULT NULL,
    postcode text DEFAULT NULL, telephone text DEFAULT NULL, customernotes text DEFAULT NULL,
    suppliernotes text DEFAULT NULL, carriernotes text DEFAULT NULL, iscustomer boolean DEFAULT NULL,
    issupplier boolean DEFAULT NULL, isroadcarrier boolean DEFAULT NULL,
    iscustomerfavorite boolean DEFAULT NULL, iscollectdeliveryfavorite boolean DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO directory (name, account_no, address1, address2, address3, town, county, country_key,
                           postcode, telephone, customer_notes, supplier_notes, carrier_notes,
                           is_customer, is_supplier, is_road_carrier, is_customer_favorite,
                           is_collect_delivery_favorite)
    VALUES (name, accountno, address1, address2, address3, town, county, countrykey, postcode,
            telephone, customernotes, suppliernotes, carriernotes, coalesce(iscustomer, false),
            coalesce(issupplier, false), coalesce(isroadcarrier, false),
            coalesce(iscustomerfavorite, false), coalesce(iscollectdeliveryfavorite, false))
    RETURNING directory_key;
$$;
