namespace DordeNia
{
    /// <summary>
    /// Facade counterpart of BarTextOrientation; FBTO_LEFT_TO_RIGHT is zero.
    /// </summary>
    public enum FacBarTextOrientation
    {
        FBTO_LEFT_TO_RIGHT = 0,
        FBTO_BOTTOM_UP = 1,
        FBTO_TOP_DOWN = 2
    }
}
