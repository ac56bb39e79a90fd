namespace DordeNia
{
    /// <summary>
    /// Native IDisplayObject::DragLeaveAction: what happens to a dragged object that leaves the chart.
    /// </summary>
    public enum DragLeaveAction
    {
        DLA_NONE = 0,
        DLA_REMOVE = 1
    }
}
