namespace DordeNia
{
    /// <summary>
    /// Native IMeasData::DataType: the element type of a data array.
    /// </summary>
    public enum DataType
    {
        DT_SHORT = 0,
        DT_FLOAT = 1,
        DT_DOUBLE = 2
    }
}
