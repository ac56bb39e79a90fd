namespace DordeNia
{
    /// <summary>
    /// Native IAxisLabel::AxisPos: where the axis line stands in its diagram.
    /// </summary>
    public enum AxisPos
    {
        AXP_MIN = 0,
        AXP_MAX = 1,
        AXP_ORIGIN = 2
    }
}
