namespace DordeNia
{
    /// <summary>
    /// Native I3DShapeUserDefined::EdgePrimitive: how the edge vertices of a user-defined shape are
    /// joined.
    /// </summary>
    public enum EdgePrimitive
    {
        EP_LINES = 0,
        EP_LINE_STRIP = 1,
        EP_LINE_LOOP = 2
    }
}
