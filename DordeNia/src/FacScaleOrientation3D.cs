/*
 * Defines nine contiguous int constants 0 to 8; FSO3D_NONE is 0, so an unassigned field of this
 * type reads as FSO3D_NONE.
 */
namespace DordeNia
{
    public enum FacScaleOrientation3D
    {
        FSO3D_NONE = 0,
        FSO3D_HORIZONTAL_X = 1,
        FSO3D_HORIZONTAL_Y = 2,
        FSO3D_VERTICAL_Z = 3,
        FSO3D_POLARANGLE_THETA = 4,
        FSO3D_AZIMUTH_PHI = 5,
        FSO3D_RADIALDISTANCE = 6,
        FSO3D_HEIGHT_CYLINDRICAL = 7,
        FSO3D_RADIUS_CYLINDRICAL = 8
    }
}
