namespace DordeNia
{
    /// <summary>
    /// Native I3DProjection::BillboardMode: whether a 3D item keeps facing the viewer. BBM_NONE is
    /// zero.
    /// </summary>
    public enum BillboardMode
    {
        BBM_NONE = 0,
        BBM_SCREEN_ALIGNED = 1
    }
}
