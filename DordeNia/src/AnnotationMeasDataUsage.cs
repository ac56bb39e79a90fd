namespace DordeNia
{
    /// <summary>
    /// Native IAnnotation::AnnotationMeasDataUsage: which data coordinates the annotation shows.
    /// </summary>
    public enum AnnotationMeasDataUsage
    {
        AMDU_NONE = 0,
        AMDU_X = 1,
        AMDU_Y = 2,
        AMDU_XY = 3
    }
}
