/*
 * Defines seven contiguous int constants 0 to 6; the default value is HSRP_LEFT.
 */
namespace DordeNia
{
    public enum HotSpotRelativePosition
    {
        HSRP_LEFT = 0,
        HSRP_RIGHT = 1,
        HSRP_CENTER = 2,
        HSRP_ABOVE = 3,
        HSRP_BELOW = 4,
        HSRP_INSIDE = 5,
        HSRP_OUTSIDE = 6
    }
}
