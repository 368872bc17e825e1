-- DALRIVIO_Update_BookingItem_Delete @BookingItemKey: deletes an item (FBookings' delete): the row
-- stays, marked not current, so no list shows it.
DROP FUNCTION IF EXISTS dalrivio_update_bookingitem_delete CASCADE;
CREATE FUNCTION dalrivio_update_bookingitem_delete(bookingitemkey integer)
RETURNS void
LANGUAGE sql AS $$
    UPDATE booking_items SET entry_current = false WHERE booking_item_key = dalrivio_update_bookingitem_delete.bookingitemkey;
$$;
