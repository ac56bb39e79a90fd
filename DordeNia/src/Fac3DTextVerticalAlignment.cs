namespace DordeNia
{
    /// <summary>
    /// Vertical place of a 3D marker text relative to its hot spot.
    /// </summary>
    public enum Fac3DTextVerticalAlignment
    {
        F3DTVA_TOP = 0,
        F3DTVA_CENTER = 1,
        F3DTVA_BOTTOM = 2
    }
}
