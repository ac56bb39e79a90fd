/*
 * Defines five int constants 0 to 4; a zero-initialised field holds HSAM_HOTSPOT.
 */
namespace DordeNia
{
    public enum HotSpotAlignmentMaster
    {
        HSAM_HOTSPOT = 0,
        HSAM_VIEWMIN = 1,
        HSAM_VIEWCENTER = 2,
        HSAM_VIEWMAX = 3,
        HSAM_SUBELEMENT = 4
    }
}
