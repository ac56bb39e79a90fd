/*
 * Defines seven contiguous int constants 0 to 6; FSO_NONE is 0, so it is the default value.
 */
namespace DordeNia
{
    public enum FacScaleOrientation
    {
        FSO_NONE = 0,
        FSO_HORIZONTAL = 1,
        FSO_VERTICAL = 2,
        FSO_ANGULAR = 3,
        FSO_RADIAL = 4,
        FSO_IMAGINARY = 5,
        FSO_REAL = 6
    }
}
