namespace DordeNia
{
    /// <summary>
    /// Native IPolygonList::ElementType: the kind of element AddElement creates.
    /// </summary>
    public enum ElementType
    {
        ET_POLYGON = 0,
        ET_POLYLINE = 1
    }
}
