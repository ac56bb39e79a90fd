namespace DordeNia
{
    /// <summary>
    /// Native I3DProjection::DefaultPlane: the plane a 3D symbol or text lies in.
    /// </summary>
    public enum DefaultPlane
    {
        DP_XY = 0,
        DP_XZ = 1,
        DP_YZ = 2,
        DP_SCREEN = 3
    }
}
