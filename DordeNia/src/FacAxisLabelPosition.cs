namespace DordeNia
{
    /// <summary>
    /// The side of its axis the labels stand on. FALP_LEFT is zero.
    /// </summary>
    public enum FacAxisLabelPosition
    {
        FALP_LEFT = 0,
        FALP_RIGHT = 1
    }
}
