namespace DordeNia
{
    /// <summary>
    /// Native IHistogram::BarTextOrientation, in the order of TextOrientation.
    /// </summary>
    public enum BarTextOrientation
    {
        BTO_LEFT_TO_RIGHT = 0,
        BTO_BOTTOM_UP = 1,
        BTO_TOP_DOWN = 2
    }
}
