/*
 * Defines four int constants 0 to 3; a zero-initialised field holds GYY_Y1.
 */
namespace DordeNia
{
    public enum GetNearestYYMode
    {
        GYY_Y1 = 0,
        GYY_Y2 = 1,
        GYY_YMAX = 2,
        GYY_YMIN = 3
    }
}
