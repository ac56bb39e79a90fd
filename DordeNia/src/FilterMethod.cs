/*
 * Defines five int constants 0 to 4; a zero-initialised field holds FM_Prefix.
 */
namespace DordeNia
{
    public enum FilterMethod
    {
        FM_Prefix = 0,
        FM_Suffix = 1,
        FM_ClassId = 2,
        FM_ClassId_NotHidden = 3,
        FM_LinkedToCCoordinateSystem = 4
    }
}
