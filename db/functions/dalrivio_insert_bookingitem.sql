-- DALRIVIO_Insert_BookingItem (the simple form's first save, FBookingItemAdd): an item of the
-- booking; a number left out is 0. Returns the new BookingItemKey.
DROP FUNCTION IF EXISTS dalrivio_insert_bookingitem CASCADE;
CREATE FUNCTION dalrivio_insert_bookingitem(bookingkey integer, quantity integer DEFAULT NULL,
    packagedescription text DEFAULT NULL, goodsdescription text DEFAULT NULL, marks text DEFAULT NULL,
    handlinginstructions text DEFAULT NULL, weight integer DEFAULT NULL, deckmetres numeric DEFAULT NULL,
    volume numeric DEFAULT NULL, length numeric DEFAULT NULL, width numeric DEFAULT NULL,
    height numeric DEFAULT NULL)
RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO booking_items (booking_key, quantity, package_description, goods_description, marks,
                               handling_instructions, weight, deck_metres, volume, length, width, height)
    VALUES (dalrivio_insert_bookingitem.bookingkey, coalesce(dalrivio_insert_bookingitem.quantity, 0),
            dalrivio_insert_bookingitem.packagedescription, dalrivio_insert_bookingitem.goodsdescription,
            dalrivio_insert_bookingitem.marks, dalrivio_insert_bookingitem.handlinginstructions,
            coalesce(dalrivio_insert_bookingitem.weight, 0), coalesce(dalrivio_insert_bookingitem.deckmetres, 0),
            coalesce(dalrivio_insert_bookingitem.volume, 0), coalesce(dalrivio_insert_bookingitem.length, 0),
            coalesce(dalrivio_insert_bookingitem.width, 0), coalesce(dalrivio_insert_bookingitem.height, 0))
    RETURNING booking_item_key;
$$;
