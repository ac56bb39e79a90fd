namespace DordeNia
{
    /// <summary>
    /// Facade counterpart of SymbolAlignment, with the same numbers; F3DSA_HOTSPOT is zero.
    /// </summary>
    public enum Fac3DSymbolAlignment
    {
        F3DSA_HOTSPOT = 0,
        F3DSA_XAXIS = 1,
        F3DSA_YAXIS = 2,
        F3DSA_ZAXIS = 3,
        F3DSA_XYGROUNDMARK = 4,
        F3DSA_XZGROUNDMARK = 5,
        F3DSA_YZGROUNDMARK = 6
    }
}
