-- DALRIVIO_Insert_Document @DocumentType @AddedBy @FileName @CloudFileName @BookingKey @Comment
-- (FBookingDocumentsAdd, once the file is on the share): a document of the booking. DocumentType is
-- the type's key (none chosen: left out). Returns the new DocumentKey.
DROP FUNCTION IF EXISTS dalrivio_insert_document CASCADE;
CREATE FUNCTION dalrivio_insert_document(addedby text, filename text, cloudfilename text, bookingkey integer,
                                         documenttype integer DEFAULT NULL, comment text DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO documents (document_type_key, booking_key, added_by, file_name, cloud_file_name, comment)
    VALUES (dalrivio_insert_document.documenttype, dalrivio_insert_document.bookingkey,
            dalrivio_insert_document.addedby, dalrivio_insert_document.filename,
            dalrivio_insert_document.cloudfilename, dalrivio_insert_document.comment)
    RETURNING document_key;
$$;
