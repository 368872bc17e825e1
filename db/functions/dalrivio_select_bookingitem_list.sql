-- DALRIVIO_Select_BookingItem_List [@BookingKey] [@BookingItemKey]: the current items of a booking
-- (FBookings' delete, the booking forms) or one item (FBookingItemAdd). PackageQuantity is the
-- quantity, Deck the deck metres; CWeight starts as the weight (the complex form paints the
-- chargeable weight over it).
DROP FUNCTION IF EXISTS dalrivio_select_bookingitem_list CASCADE;
CREATE FUNCTION dalrivio_select_bookingitem_list(bookingkey integer DEFAULT NULL, bookingitemkey integer DEFAULT NULL)
RETURNS TABLE ("BookingItemKey" integer, "BookingKey" integer, "PackageQuantity" integer,
               "PackageDescription" text, "GoodsDescription" text, "Marks" text, "HandlingInstructions" text,
               "Weight" integer, "Deck" numeric, "Volume" numeric, "CWeight" integer,
               "Length" numeric, "Width" numeric, "Height" numeric)
LANGUAGE sql STABLE AS $$
    SELECT i.booking_item_key, i.booking_key, i.quantity,
           coalesce(i.package_description, ''), coalesce(i.goods_description, ''), coalesce(i.marks, ''),
           coalesce(i.handling_instructions, ''),
           i.weight, i.deck_metres, i.volume, i.weight,
           i.length, i.width, i.height
    FROM booking_items i
    WHERE i.entry_current
      AND (dalrivio_select_bookingitem_list.bookingkey IS NULL
           OR i.booking_key = dalrivio_select_bookingitem_list.bookingkey)
      AND (dalrivio_select_bookingitem_list.bookingitemkey IS NULL
           OR i.booking_item_key = dalrivio_select_bookingitem_list.bookingitemkey)
    ORDER BY i.booking_item_key;
$$;
