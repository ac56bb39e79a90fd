namespace DordeNia
{
    /// <summary>
    /// Native IColorMap::DataReductionMode: how several values on one pixel are reduced to one, in the
    /// order of ReductionMode.
    /// </summary>
    public enum DataReductionMode
    {
        DRM_NONE = 0,
        DRM_NEAREST = 1,
        DRM_MIN = 2,
        DRM_MAX = 3,
        DRM_AVERAGE = 4
    }
}
