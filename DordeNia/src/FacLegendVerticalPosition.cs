/*
 * Defines five contiguous int constants 0 to 4; the default value is FLVP_ABOVE_DIAGRAM.
 */
namespace DordeNia
{
    public enum FacLegendVerticalPosition
    {
        FLVP_ABOVE_DIAGRAM = 0,
        FLVP_TOP = 1,
        FLVP_CENTER = 2,
        FLVP_GROUND = 3,
        FLVP_BELOW_DIAGRAM = 4
    }
}
