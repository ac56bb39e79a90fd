/*
 * Defines nine contiguous int constants 0 to 8; FS_NO_BRUSH is 0 and so is the default value.
 */
namespace DordeNia
{
    public enum FillStyle
    {
        /// <summary>
        /// The FS_ prefix also occurs in FocusState, but every use is qualified by its enum name,
        /// so the names never clash.
        /// </summary>
        FS_NO_BRUSH = 0,
        FS_SOLID_BRUSH = 1,
        FS_HOR_PATTERN_BRUSH = 2,
        FS_VER_PATTERN_BRUSH = 3,
        FS_CROSS_PATTERN_BRUSH = 4,
        FS_FORWARD_DIAG_PATTERN_BRUSH = 5,
        FS_BACKWARD_DIAG_PATTERN_BRUSH = 6,
        FS_HOR_CYL_GRADIENT_BRUSH = 7,
        FS_VER_CYL_GRADIENT_BRUSH = 8
    }
}
