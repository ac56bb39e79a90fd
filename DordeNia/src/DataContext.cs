namespace DordeNia
{
    /// <summary>
    /// Native I3DRenderEngine::DataContext: the coordinate space data is given in.
    /// </summary>
    public enum DataContext
    {
        DC_WORLD = 0,
        DC_SCREEN = 1
    }
}
