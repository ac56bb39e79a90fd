namespace DordeNia
{
    /// <summary>
    /// FCCS_NONE is zero: no data axis chooses the palette color.
    /// </summary>
    public enum Fac3DCurveColorSource
    {
        FCCS_NONE = 0,
        FCCS_X = 1,
        FCCS_Y = 2,
        FCCS_Z = 3
    }
}
