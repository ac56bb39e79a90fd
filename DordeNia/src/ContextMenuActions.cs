namespace DordeNia
{
    /// <summary>
    /// Native IChartDisplaySupplier::ContextMenuActions: the entries of the chart's context menu
    /// (WChartDisplay.AllowedContextMenuActions).
    /// </summary>
    public enum ContextMenuActions
    {
        CMA_LINK = 0,
        CMA_UNDOLINK = 1,
        CMA_SELECTITEM = 2,
        CMA_PAN = 3,
        CMA_ZOOM = 4,
        CMA_UNDOZOOM = 5,
        CMA_AUTOSCALE_ALL = 6,
        CMA_AUTOSCALE_X = 7,
        CMA_AUTOSCALE_Y = 8,
        CMA_AUTOSCALE_Z = 9,
        CMA_AUTOSCALE_RADIUS = 10,
        CMA_AUTOSCALE_HEIGHT = 11,
        CMA_ZOOM_TOMARKER = 12,
        CMA_ROTATE = 13
    }
}
