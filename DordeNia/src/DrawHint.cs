namespace DordeNia
{
    /// <summary>
    /// Native I3DRenderEngine::DrawHint: the pass a 3D draw call belongs to.
    /// </summary>
    public enum DrawHint
    {
        DH_OPAQUE = 0,
        DH_TRANSPARENT = 1
    }
}
