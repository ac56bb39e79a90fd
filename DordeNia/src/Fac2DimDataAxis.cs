namespace DordeNia
{
    /// <summary>
    /// Native IFacadeTypes::Fac2DimDataAxis: the data axis of two-dimensional data (surfaces); F2DA_Z
    /// is the value grid.
    /// </summary>
    public enum Fac2DimDataAxis
    {
        F2DA_X = 0,
        F2DA_Y = 1,
        F2DA_Z = 2
    }
}
