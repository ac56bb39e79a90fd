namespace DordeNia
{
    /// <summary>
    /// Native IHotSpotAnnotation::AnnotationDistanceDirection: the direction in which an annotation
    /// keeps its distance from the hot spot.
    /// </summary>
    public enum AnnotationDistanceDirection
    {
        ADD_HORIZONTAL = 0,
        ADD_VERTICAL = 1,
        ADD_BOTH = 2
    }
}
