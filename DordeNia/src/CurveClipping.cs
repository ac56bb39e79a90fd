namespace DordeNia
{
    /// <summary>
    /// Native ICurveCartesian::CurveClipping. CCL_ON clips the curve at the diagram border.
    /// </summary>
    public enum CurveClipping
    {
        CCL_OFF = 0,
        CCL_ON = 1
    }
}
