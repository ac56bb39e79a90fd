/*
 * Defines four int constants 0 to 3; a zero-initialised field holds FSDT_LINE.
 */
namespace DordeNia
{
    public enum FacStateDataTarget
    {
        FSDT_LINE = 0,
        FSDT_FILL = 1,
        FSDT_LINEANDFILL = 2,
        FSDT_INDEX = 3
    }
}
