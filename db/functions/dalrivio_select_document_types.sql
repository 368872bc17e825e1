-- DALRIVIO_Select_Document_Types (FBookingDocumentsAdd's type list): every document type by name.
DROP FUNCTION IF EXISTS dalrivio_select_document_types CASCADE;
CREATE FUNCTION dalrivio_select_document_types()
RETURNS TABLE ("DocumentTypeKey" integer, "Description" text)
LANGUAGE sql STABLE AS $$
    SELECT t.document_type_key, t.description
    FROM document_types t
    ORDER BY t.description, t.document_type_key;
$$;
