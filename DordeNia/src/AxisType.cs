namespace DordeNia
{
    /// <summary>
    /// Native ICoreTypes::AxisType: which axis a data array or viewport query refers to. AT_XAXIS is
    /// zero.
    /// </summary>
    public enum AxisType
    {
        AT_XAXIS = 0,
        AT_YAXIS = 1,
        AT_ZAXIS = 2
    }
}
