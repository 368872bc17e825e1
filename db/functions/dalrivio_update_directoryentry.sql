-- DALRIVIO_Update_DirectoryEntry (FDirectoryEntry, existing entry): writes every field the form
-- shows onto the entry @DirectoryKey (sent as the text of the form's key box). An editor left
-- empty is not sent and clears its field. Conventions: db/schema.sql.
DROP FUNCTION IF EXISTS dalrivio_update_directoryentry CASCADE;
CREATE FUNCTION dalrivio_update_directoryentry(directorykey integer, name text,
    accountno text DEFAULT NULL, address1 text DEFAULT NULL, address2 text DEFAULT NULL,
    address3 text DEFAULT NULL, town text DEFAULT NULL, county text DEFAULT NULL,
    postcode text DEFAULT NULL, countrykey integer DEFAULT NULL, telephone text DEFAULT NULL,
    customernotes text DEFAULT NULL, suppliernotes text DEFAULT NULL, carriernotes text DEFAULT NULL,
    iscustomer boolean DEFAULT NULL, issupplier boolean DEFAULT NULL, isroadcarrier boolean DEFAULT NULL,
    iscustomerfavorite boolean DEFAULT NULL, iscollectdeliveryfavorite boolean DEFAULT NULL)
RETURNS void
LANGUAGE sql AS $$
    UPDATE directory d
    SET name = dalrivio_update_directoryentry.name,
        account_no = accountno,
        address1 = dalrivio_update_directoryentry.address1,
        address2 = dalrivio_update_directoryentry.address2,
        address3 = dalrivio_update_directoryentry.address3,
        town = dalrivio_update_directoryentry.town,
        county = dalrivio_update_directoryentry.county,
        postcode = dalrivio_update_directoryentry.postcode,
        country_key = countrykey,
        telephone = dalrivio_update_directoryentry.telephone,
        customer_notes = customernotes,
        supplier_notes = suppliernotes,
        carrier_notes = carriernotes,
        is_customer = coalesce(iscustomer, false),
        is_supplier = coalesce(issupplier, false),
        is_road_carrier = coalesce(isroadcarrier, false),
        is_customer_favorite = coalesce(iscustomerfavorite, false),
        is_collect_delivery_favorite = coalesce(iscollectdeliveryfavorite, false)
    WHERE d.directory_key = dalrivio_update_directoryentry.directorykey;
$$;
