namespace DordeNia
{
    /// <summary>
    /// Native IDisplayObject::AutoscaleXRangeConstraint: AXRC_VIEWPORT limits Y autoscaling to the data
    /// inside the visible X range.
    /// </summary>
    public enum AutoscaleXRangeConstraint
    {
        AXRC_NONE = 0,
        AXRC_VIEWPORT = 1
    }
}
