namespace DordeNia
{
    /// <summary>
    /// Native IDisplayObject::DragAction. DA_NONE is zero, so an unset object is not dragged.
    /// </summary>
    public enum DragAction
    {
        DA_NONE = 0,
        DA_MOVE = 1,
        DA_COPY = 2
    }
}
