/*
 * Defines three int constants 0 to 2; a zero-initialised field holds HA_LEFT.
 */
namespace DordeNia
{
    public enum HorizontalAlignment
    {
        HA_LEFT = 0,
        HA_CENTER = 1,
        HA_RIGHT = 2
    }
}
