namespace DordeNia
{
    /// <summary>
    /// Facade counterpart of SurfaceShowMode, with the same numbers; FSSM_SURFACE_OR_DOTS is zero.
    /// </summary>
    public enum Fac3DSurfaceShowMode
    {
        FSSM_SURFACE_OR_DOTS = 0,
        FSSM_SURFACE_AND_DOTS = 1,
        FSSM_NO_SURFACE = 2,
        FSSM_DOTS_WHERE_NO_SURFACE = 3
    }
}
