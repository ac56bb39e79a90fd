namespace DordeNia
{
    /// <summary>
    /// Managed only: WChartDisplay.DebugAnalyse. None is zero and analyses nothing.
    /// </summary>
    public enum DebugAnalyseMode
    {
        None = 0,
        TrackerStops = 1
    }
}
