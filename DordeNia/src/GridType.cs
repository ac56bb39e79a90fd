/*
 * Defines three int constants 0 to 2; the default value is GT_NONE.
 */
namespace DordeNia
{
    public enum GridType
    {
        GT_NONE = 0,
        GT_MAJOR = 1,
        GT_MINOR = 2
    }
}
