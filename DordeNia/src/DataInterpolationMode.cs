namespace DordeNia
{
    /// <summary>
    /// Native IColorMap::DataInterpolationMode. DIM_NONE is zero.
    /// </summary>
    public enum DataInterpolationMode
    {
        DIM_NONE = 0,
        DIM_LINEAR = 1
    }
}
