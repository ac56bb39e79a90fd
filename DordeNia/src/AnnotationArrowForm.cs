namespace DordeNia
{
    /// <summary>
    /// Native IHotSpotAnnotation::AnnotationArrowForm: how the connector from the annotation text to
    /// its hot spot is drawn.
    /// </summary>
    public enum AnnotationArrowForm
    {
        AAF_NONE = 0,
        AAF_LINE = 1,
        AAF_ARROW = 2
    }
}
