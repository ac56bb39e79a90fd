/*
 * Defines three int constants 0 to 2; a zero-initialised field holds HSLA_HLINE.
 */
namespace DordeNia
{
    public enum HotSpotLineAlignment
    {
        HSLA_HLINE = 0,
        HSLA_VLINE = 1,
        HSLA_CROSS = 2
    }
}
