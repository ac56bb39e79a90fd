namespace DordeNia
{
    /// <summary>
    /// Native IAnnotation::AnnotationDataDistanceMode: whether a data distance is taken in absolute or
    /// relative values.
    /// </summary>
    public enum AnnotationDataDistanceMode
    {
        ADDM_ABSOLUTE = 0,
        ADDM_RELATIVE = 1
    }
}
