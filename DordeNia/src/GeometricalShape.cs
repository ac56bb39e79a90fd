/*
 * Defines three int constants 0 to 2; a zero-initialised field holds GS3D_CUBOID.
 */
namespace DordeNia
{
    public enum GeometricalShape
    {
        GS3D_CUBOID = 0,
        GS3D_ELLIPSOID = 1,
        GS3D_CONE_FRUSTUM = 2
    }
}
