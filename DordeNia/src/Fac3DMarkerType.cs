namespace DordeNia
{
    /// <summary>
    /// Facade counterpart of the 3D marker kinds, in the order of FacMarkerType.
    /// </summary>
    public enum Fac3DMarkerType
    {
        F3DMT_SYMBOLMARKER = 0,
        F3DMT_CURSOR = 1
    }
}
