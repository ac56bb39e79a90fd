namespace DordeNia
{
    /// <summary>
    /// Native IHistogram::BackgroundColorMode: the background behind a bar text. BCM_NONE is zero.
    /// </summary>
    public enum BackgroundColorMode
    {
        BCM_NONE = 0,
        BCM_FIX = 1,
        BCM_BAR_COLOR = 2
    }
}
