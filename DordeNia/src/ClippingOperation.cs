namespace DordeNia
{
    /// <summary>
    /// Native I2DRenderEngine::ClippingOperation: how a new clip area combines with the current one.
    /// </summary>
    public enum ClippingOperation
    {
        CO_REPLACE = 0,
        CO_INTERSECT = 1,
        CO_UNITE = 2,
        CO_EXCLUDE = 3
    }
}
