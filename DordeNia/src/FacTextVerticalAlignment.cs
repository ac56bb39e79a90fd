/*
 * Defines twelve constants 0 to 11 that use the same slots as FacTextHorizontalAlignment, so for
 * example 6 is ON_LINE in both and 11 is HOTSPOT in both.
 */
namespace DordeNia
{
    public enum FacTextVerticalAlignment
    {
        FTVA_VIEWMIN_OUTSIDE = 0,
        FTVA_VIEWMIN_INSIDE = 1,
        FTVA_VIEWMAX_OUTSIDE = 2,
        FTVA_VIEWMAX_INSIDE = 3,
        FTVA_VIEWCENTER = 4,
        FTVA_BELOW_LINE = 5,
        FTVA_ON_LINE = 6,
        FTVA_ABOVE_LINE = 7,
        FTVA_BELOW_SYMBOL = 8,
        FTVA_ON_SYMBOL = 9,
        FTVA_ABOVE_SYMBOL = 10,
        FTVA_HOTSPOT = 11
    }
}
