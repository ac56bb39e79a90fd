namespace DordeNia
{
    /// <summary>
    /// Managed only: the color style set a chart display draws with. FCSS_DEFAULT is zero.
    /// </summary>
    public enum FacColorStyleSet
    {
        FCSS_DEFAULT = 0,
        FCSS_OEKH = 1
    }
}
