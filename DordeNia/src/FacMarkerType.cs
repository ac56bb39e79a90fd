/*
 * Defines four int constants 0 to 3; a zero-initialised field holds FMT_SYMBOLMARKER.
 */
namespace DordeNia
{
    public enum FacMarkerType
    {
        FMT_SYMBOLMARKER = 0,
        FMT_CURSOR = 1,
        FMT_DISPLAYLINE = 2,
        FMT_RANGEMARKER = 3
    }
}
