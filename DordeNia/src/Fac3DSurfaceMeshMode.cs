namespace DordeNia
{
    /// <summary>
    /// Facade counterpart of MeshMode, with the same numbers; FMM_NONE is zero.
    /// </summary>
    public enum Fac3DSurfaceMeshMode
    {
        FMM_NONE = 0,
        FMM_AS_DATA = 1,
        FMM_AS_GRID = 2
    }
}
