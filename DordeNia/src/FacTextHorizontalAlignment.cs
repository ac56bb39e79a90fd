/*
 * Defines twelve contiguous constants 0 to 11; the default is FTHA_VIEWMIN_OUTSIDE, while
 * FTHA_HOTSPOT is 11.
 */
namespace DordeNia
{
    public enum FacTextHorizontalAlignment
    {
        FTHA_VIEWMIN_OUTSIDE = 0,
        FTHA_VIEWMIN_INSIDE = 1,
        FTHA_VIEWMAX_OUTSIDE = 2,
        FTHA_VIEWMAX_INSIDE = 3,
        FTHA_VIEWCENTER = 4,
        /// <summary>
        /// Values 5 to 7 and 8 to 10 form left, on and right triples, mirrored by
        /// FacTextVerticalAlignment.
        /// </summary>
        FTHA_LEFT_OF_LINE = 5,
        FTHA_ON_LINE = 6,
        FTHA_RIGHT_OF_LINE = 7,
        FTHA_LEFT_OF_SYMBOL = 8,
        FTHA_ON_SYMBOL = 9,
        FTHA_RIGHT_OF_SYMBOL = 10,
        FTHA_HOTSPOT = 11
    }
}
