namespace DordeNia
{
    /// <summary>
    /// Native IHotSpotAnnotation::AnnotationPreferredSide: the side of the hot spot the annotation is
    /// placed on; APS_AUTO lets the chart choose.
    /// </summary>
    public enum AnnotationPreferredSide
    {
        APS_AUTO = 0,
        APS_LEFT = 1,
        APS_RIGHT = 2,
        APS_TOP = 3,
        APS_BOTTOM = 4
    }
}
