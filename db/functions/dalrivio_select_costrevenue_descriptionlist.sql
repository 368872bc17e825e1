-- DALRIVIO_Select_CostRevenue_DescriptionList @CostRevenueTypeKey (FCostRevenue): the descriptions
-- of revenue (1) or cost (2) lines by description.
DROP FUNCTION IF EXISTS dalrivio_select_costrevenue_descriptionlist CASCADE;
CREATE FUNCTION dalrivio_select_costrevenue_descriptionlist(costrevenuetypekey integer DEFAULT NULL)
RETURNS TABLE ("DescriptionKey" integer, "Code" text, "Description" text)
LANGUAGE sql STABLE AS $$
    SELECT d.description_key, coalesce(d.code, ''), d.description
    FROM cost_revenue_descriptions d
    WHERE dalrivio_select_costrevenue_descriptionlist.costrevenuetypekey IS NULL
       OR d.cost_revenue_type_key = dalrivio_select_costrevenue_descriptionlist.costrevenuetypekey
    ORDER BY d.description, d.description_key;
$$;
