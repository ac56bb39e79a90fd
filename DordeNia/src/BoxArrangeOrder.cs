namespace DordeNia
{
    /// <summary>
    /// Native IOffsetManager::BoxArrangeOrder: whether boxes fill rows or columns first.
    /// </summary>
    public enum BoxArrangeOrder
    {
        BAO_ROWS_FIRST = 0,
        BAO_COLUMNS_FIRST = 1
    }
}
