namespace DordeNia
{
    /// <summary>
    /// Facade counterpart of AutoscaleXRangeConstraint; FAXRC_NONE is zero.
    /// </summary>
    public enum FacAutoscaleXRangeConstraint
    {
        FAXRC_NONE = 0,
        FAXRC_VIEWPORT = 1
    }
}
