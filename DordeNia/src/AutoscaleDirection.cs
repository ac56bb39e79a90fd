namespace DordeNia
{
    /// <summary>
    /// Native IDisplayObject::AutoscaleDirection: the axes an object takes part in autoscaling for.
    /// AD_NONE is zero.
    /// </summary>
    public enum AutoscaleDirection
    {
        AD_NONE = 0,
        AD_X = 1,
        AD_Y = 2,
        AD_XY = 3
    }
}
