namespace DordeNia
{
    /// <summary>
    /// Native IZoomRect::Blocking: the direction a zoom rectangle is held in. BL_NONE is zero.
    /// </summary>
    public enum Blocking
    {
        BL_NONE = 0,
        BL_X = 1,
        BL_Y = 2
    }
}
