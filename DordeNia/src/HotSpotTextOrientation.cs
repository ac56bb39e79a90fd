/*
 * Defines three int constants 0 to 2; the default value is HSTO_LEFT_TO_RIGHT.
 */
namespace DordeNia
{
    public enum HotSpotTextOrientation
    {
        HSTO_LEFT_TO_RIGHT = 0,
        HSTO_BOTTOM_UP = 1,
        HSTO_TOP_DOWN = 2
    }
}
