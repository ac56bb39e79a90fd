namespace DordeNia
{
    /// <summary>
    /// Native CExportSettings::CurveExportMode: which points of a curve an export writes.
    /// </summary>
    public enum CurveExportMode
    {
        CEM_ALL_POINTS = 0,
        CEM_VISIBLE_POINTS = 1
    }
}
