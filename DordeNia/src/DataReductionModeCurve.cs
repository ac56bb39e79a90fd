namespace DordeNia
{
    /// <summary>
    /// Native ICoreTypes::DataReductionModeCurve: how a curve reduces its points per pixel. DRC_NONE is
    /// zero and draws every point.
    /// </summary>
    public enum DataReductionModeCurve
    {
        DRC_NONE = 0,
        DRC_MINMAX = 1
    }
}
