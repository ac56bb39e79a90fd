namespace DordeNia
{
    /// <summary>
    /// Place of a bar text, in the order of SubBarTextPosition; FBTP_CENTER_INSIDE is 1.
    /// </summary>
    public enum FacBarTextPosition
    {
        FBTP_LEFT_INSIDE = 0,
        FBTP_CENTER_INSIDE = 1,
        FBTP_RIGHT_INSIDE = 2
    }
}
