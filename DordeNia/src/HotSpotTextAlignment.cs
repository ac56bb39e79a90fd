/*
 * Defines three int constants 0 to 2; a zero-initialised field holds HSTA_LEFT.
 */
namespace DordeNia
{
    public enum HotSpotTextAlignment
    {
        HSTA_LEFT = 0,
        HSTA_CENTER = 1,
        HSTA_RIGHT = 2
    }
}
