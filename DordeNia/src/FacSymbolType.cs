/*
 * Defines symbol constants from 0 to 29 with FSYT_NONE as the zero default; the numbering is not
 * contiguous, so code that loops from 0 to 29 meets unnamed values.
 */
namespace DordeNia
{
    public enum FacSymbolType
    {
        FSYT_NONE = 0,
        FSYT_SQUARE = 1,
        FSYT_TRIANGLE_UP = 2,
        FSYT_TRIANGLE_DOWN = 3,
        FSYT_TRIANGLE_RIGHT = 4,
        FSYT_TRIANGLE_LEFT = 5,
        FSYT_DIAMOND = 6,
        FSYT_CIRCLE = 7,
        FSYT_ASTERISK = 8,
        FSYT_ARROW_LEFT = 9,
        FSYT_ARROW_RIGHT = 10,
        FSYT_ARROW_UP = 11,
        FSYT_ARROW_DOWN = 12,
        FSYT_CROSS_30 = 13,
        FSYT_CROSS_45 = 14,
        FSYT_CROSS_60 = 15,
        FSYT_CROSS_90 = 16,
        /// <summary>
        /// The numbering jumps from 16 to 19 here, so 17 and 18 have no name and Enum.IsDefined
        /// returns false for them.
        /// </summary>
        FSYT_LINE_VERTICAL = 19,
        FSYT_LINE_HORIZONTAL = 20,
        FSYT_SQUARE_EXT = 21,
        FSYT_TOKEN_UP = 22,
        FSYT_TOKEN_DOWN = 23,
        FSYT_TRIANGLE_LEFT_2_OUTLINE = 24,
        FSYT_TRIANGLE_RIGHT_2_OUTLINE = 25,
        FSYT_DIAMOND_OUTLINE = 26,
        /// <summary>
        /// The last three members run from 27 to 29, which makes 29 the highest named value.
        /// </summary>
        FSYT_3D_PYRAMID_UP = 27,
        FSYT_3D_PYRAMID_DOWN = 28,
        FSYT_3D_CUBE = 29
    }
}
