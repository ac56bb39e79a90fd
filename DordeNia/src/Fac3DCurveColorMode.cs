namespace DordeNia
{
    /// <summary>
    /// FCCM_FIX is zero: a 3D curve has one color unless it takes its colors from a palette.
    /// </summary>
    public enum Fac3DCurveColorMode
    {
        FCCM_FIX = 0,
        FCCM_PALETTE = 1
    }
}
