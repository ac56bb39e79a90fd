namespace DordeNia
{
    /// <summary>
    /// Native IMarkerExt::CursorMoveMode: CMM_FREE moves a cursor anywhere, CMM_ON_DATA keeps it on the
    /// data of its trace.
    /// </summary>
    public enum CursorMoveMode
    {
        CMM_FREE = 0,
        CMM_ON_DATA = 1
    }
}
