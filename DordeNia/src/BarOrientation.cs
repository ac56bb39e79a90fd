namespace DordeNia
{
    /// <summary>
    /// Native IHistogram::BarOrientation. BO_VERTICAL is zero, so an unset histogram draws upright
    /// bars.
    /// </summary>
    public enum BarOrientation
    {
        BO_VERTICAL = 0,
        BO_HORIZONTAL = 1
    }
}
