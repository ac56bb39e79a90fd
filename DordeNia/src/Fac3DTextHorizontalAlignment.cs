namespace DordeNia
{
    /// <summary>
    /// Horizontal place of a 3D marker text relative to its hot spot.
    /// </summary>
    public enum Fac3DTextHorizontalAlignment
    {
        F3DTHA_LEFT = 0,
        F3DTHA_CENTER = 1,
        F3DTHA_RIGHT = 2
    }
}
