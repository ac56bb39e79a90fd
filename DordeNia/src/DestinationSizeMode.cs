namespace DordeNia
{
    /// <summary>
    /// Native ICoreTypes::DestinationSizeMode: DSM_PIXEL takes sizes in pixels, DSM_RELATIVE as a share
    /// of the destination.
    /// </summary>
    public enum DestinationSizeMode
    {
        DSM_PIXEL = 0,
        DSM_RELATIVE = 1
    }
}
