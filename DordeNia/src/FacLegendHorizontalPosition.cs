namespace DordeNia
{
    /// <summary>
    /// Members run from left of the diagram to right of it, in ascending numeric order, like
    /// FacLegendVerticalPosition.
    /// </summary>
    public enum FacLegendHorizontalPosition
    {
        FLHP_LEFT_OF_DIAGRAM = 0,
        FLHP_LEFT = 1,
        FLHP_CENTER = 2,
        FLHP_RIGHT = 3,
        FLHP_RIGHT_OF_DIAGRAM = 4
    }
}
