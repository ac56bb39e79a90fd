/*
 * Defines five int constants 0 to 4; a zero-initialised field holds FTDA_XX2.
 */
namespace DordeNia
{
    public enum FacTupleDataAxes
    {
        FTDA_XX2 = 0,
        FTDA_XY = 1,
        FTDA_YY2 = 2,
        FTDA_BARVALUES = 3,
        FTDA_WIDTH_HEIGHT = 4
    }
}
