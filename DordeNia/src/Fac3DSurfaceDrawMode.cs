namespace DordeNia
{
    /// <summary>
    /// Facade counterpart of SurfaceDrawMode, with the same numbers; FSDM_SURFACE is zero.
    /// </summary>
    public enum Fac3DSurfaceDrawMode
    {
        FSDM_SURFACE = 0,
        FSDM_SPHERICAL_SURFACE = 1,
        FSDM_SLICES = 2,
        FSDM_SURFACE_USER_TRIANGULATION = 3,
        FSDM_HISTOGRAM_SLICES = 4,
        FSDM_3DBARS = 5
    }
}
