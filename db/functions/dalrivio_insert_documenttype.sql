-- DALRIVIO_Insert_DocumentType @Description (FBookingDocumentsAddType): a document type, in capitals
-- like the reference rows. Returns its key.
DROP FUNCTION IF EXISTS dalrivio_insert_documenttype CASCADE;
CREATE FUNCTION dalrivio_insert_documenttype(description text)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO document_types (description)
    VALUES (upper(trim(dalrivio_insert_documenttype.description)))
    RETURNING document_type_key;
$$;
