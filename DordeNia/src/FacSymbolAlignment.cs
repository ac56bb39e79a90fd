/*
 * Defines six constants 0 to 5 with FSYA_HOTSPOT as default; its view values sit at different
 * numbers than in FacTextHorizontalAlignment (VIEWCENTER is 3 here, 4 there), so a cast between
 * them changes the name.
 */
namespace DordeNia
{
    public enum FacSymbolAlignment
    {
        FSYA_HOTSPOT = 0,
        FSYA_VIEWMIN_OUTSIDE = 1,
        FSYA_VIEWMIN_INSIDE = 2,
        FSYA_VIEWCENTER = 3,
        FSYA_VIEWMAX_INSIDE = 4,
        FSYA_VIEWMAX_OUTSIDE = 5
    }
}
