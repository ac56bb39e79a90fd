namespace DordeNia
{
    /// <summary>
    /// Native I3DMeasDataInfo::ClipOrBlock: what a clip plane does with data beyond it. COB_NONE is
    /// zero.
    /// </summary>
    public enum ClipOrBlock
    {
        COB_NONE = 0,
        COB_CLIP = 1,
        COB_BLOCK = 2
    }
}
