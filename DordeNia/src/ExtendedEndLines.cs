namespace DordeNia
{
    /// <summary>
    /// Native ICurveCartesian::ExtendedEndLines: which ends of a curve are drawn on to the diagram
    /// border.
    /// </summary>
    public enum ExtendedEndLines
    {
        EEL_NONE = 0,
        EEL_LEFT = 1,
        EEL_RIGHT = 2,
        EEL_BOTH = 3
    }
}
