/*
 * Defines three int constants 0 to 2; a zero-initialised field holds GNMM_NEAREST_X.
 */
namespace DordeNia
{
    public enum GetNearestMouseMode
    {
        GNMM_NEAREST_X = 0,
        GNMM_NEAREST_X_AND_Y = 1,
        GNMM_NEAREST_LINE_X_AND_Y = 2
    }
}
