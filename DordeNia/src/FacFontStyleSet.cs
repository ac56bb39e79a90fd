namespace DordeNia
{
    /// <summary>
    /// Managed only: the font style set a chart display writes with. FFSS_DEFAULT is zero.
    /// </summary>
    public enum FacFontStyleSet
    {
        FFSS_DEFAULT = 0
    }
}
