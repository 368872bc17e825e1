-- DALRIVIO_Update_BookingItem @BookingItemKey (the simple form's save, FBookingItemAdd): the item's
-- goods, package and sizes; a number left out is 0.
DROP FUNCTION IF EXISTS dalrivio_update_bookingitem CASCADE;
CREATE FUNCTION dalrivio_update_bookingitem(bookingitemkey integer, quantity integer DEFAULT NULL,
    packagedescription text DEFAULT NULL, goodsdescription text DEFAULT NULL, marks text DEFAULT NULL,
    handlinginstructions text DEFAULT NULL, weight integer DEFAULT NULL, deckmetres numeric DEFAULT NULL,
    volume numeric DEFAULT NULL, length numeric DEFAULT NULL, width numeric DEFAULT NULL,
    height numeric DEFAULT NULL)
RETURNS void
LANGUAGE sql AS $$
    UPDATE booking_items SET
        quantity              = coalesce(dalrivio_update_bookingitem.quantity, 0),
        package_description   = dalrivio_update_bookingitem.packagedescription,
        goods_description     = dalrivio_update_bookingitem.goodsdescription,
        marks                 = dalrivio_update_bookingitem.marks,
        handling_instructions = dalrivio_update_bookingitem.handlinginstructions,
        weight                = coalesce(dalrivio_update_bookingitem.weight, 0),
        deck_metres           = coalesce(dalrivio_update_bookingitem.deckmetres, 0),
        volume                = coalesce(dalrivio_update_bookingitem.volume, 0),
        length                = coalesce(dalrivio_update_bookingitem.length, 0),
        width                 = coalesce(dalrivio_update_bookingitem.width, 0),
        height                = coalesce(dalrivio_update_bookingitem.height, 0)
    WHERE booking_item_key = dalrivio_update_bookingitem.bookingitemkey;
$$;
