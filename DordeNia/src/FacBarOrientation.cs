namespace DordeNia
{
    /// <summary>
    /// FBO_VERTICAL is zero, so an unset histogram draws upright bars.
    /// </summary>
    public enum FacBarOrientation
    {
        FBO_VERTICAL = 0,
        FBO_HORIZONTAL = 1
    }
}
