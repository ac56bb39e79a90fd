namespace DordeNia
{
    /// <summary>
    /// Native IOffsetManager::BoxArrangeWrapMode: whether boxes wrap to a new row or column when the
    /// space is used up.
    /// </summary>
    public enum BoxArrangeWrapMode
    {
        BAWM_NO_WRAP = 0,
        BAWM_WRAP = 1
    }
}
