-- DALRIVIO_Insert_Directory (FDirectoryEntry's new entry; the booking forms' "Add to Directory"): a
-- directory entry with its flags (a flag left out is false). Returns the new DirectoryKey.
DROP FUNCTION IF EXISTS dalrivio_insert_directory CASCADE;
CREATE FUNCTION dalrivio_insert_directory(name text, accountno text DEFAULT NULL, address1 text DEFAULT NULL,
    address2 text DEFAULT NULL, address3 text DEFAULT NULL, town text DEFAULT NULL, county text DEFAULT NULL,
    countrykey integer DEFAULT NULL, postcode text DEFAULT NULL, telephone text DEFAULT NULL,
    customernotes text DEFAULT NULL, suppliernotes text DEFAULT NULL, carriernotes text DEFAULT NULL,
    iscustomer boolean DEFAULT NULL, issupplier boolean DEFAULT NULL, isroadcarrier boolean DEFAULT NULL,
    iscustomerfavorite boolean DEFAULT NULL, iscollectdeliveryfavorite boolean DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO directory (name, account_no, address1, address2, address3, town, county, country_key, postcode,
                           telephone, customer_notes, supplier_notes, carrier_notes, is_customer, is_supplier,
                           is_road_carrier, is_customer_favorite, is_collect_delivery_favorite)
    VALUES (dalrivio_insert_directory.name, dalrivio_insert_directory.accountno, dalrivio_insert_directory.address1,
            dalrivio_insert_directory.address2, dalrivio_insert_directory.address3, dalrivio_insert_directory.town,
            dalrivio_insert_directory.county, coalesce(dalrivio_insert_directory.countrykey, 1),
            dalrivio_insert_directory.postcode, dalrivio_insert_directory.telephone,
            dalrivio_insert_directory.customernotes, dalrivio_insert_directory.suppliernotes,
            dalrivio_insert_directory.carriernotes, coalesce(dalrivio_insert_directory.iscustomer, false),
            coalesce(dalrivio_insert_directory.issupplier, false), coalesce(dalrivio_insert_directory.isroadcarrier, false),
            coalesce(dalrivio_insert_directory.iscustomerfavorite, false),
            coalesce(dalrivio_insert_directory.iscollectdeliveryfavorite, false))
    RETURNING directory_key;
$$;
