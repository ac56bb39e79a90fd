namespace DordeNia
{
    /// <summary>
    /// Native IDisplayObject::DropAction. DRA_NONE is zero, so an unset object accepts no drop.
    /// </summary>
    public enum DropAction
    {
        DRA_NONE = 0,
        DRA_MOVE = 1,
        DRA_COPY = 2
    }
}
