/*
 * Defines three int constants 0 to 2; a zero-initialised field holds FLO_HLINE.
 */
namespace DordeNia
{
    public enum FacLineOrientation
    {
        FLO_HLINE = 0,
        FLO_VLINE = 1,
        FLO_CROSS = 2
    }
}
