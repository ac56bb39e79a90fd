/*
 * Defines four named int constants; 3 has no name, so (FacLegendObjectType)3 is a valid but
 * unnamed value.
 */
namespace DordeNia
{
    public enum FacLegendObjectType
    {
        FLOT_CURVE = 0,
        FLOT_HISTOGRAM = 1,
        FLOT_MARKER = 2,
        FLOT_3DSURFACE = 4
    }
}
