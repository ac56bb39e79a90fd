/*
 * Defines two constants, 0 and 1; the default value is FS_NORMAL.
 */
namespace DordeNia
{
    public enum FocusState
    {
        FS_NORMAL = 0,
        FS_FOCUSED = 1
    }
}
