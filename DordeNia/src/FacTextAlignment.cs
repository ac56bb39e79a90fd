/*
 * Defines three int constants 0 to 2; a zero-initialised field holds FTA_LEFT.
 */
namespace DordeNia
{
    public enum FacTextAlignment
    {
        FTA_LEFT = 0,
        FTA_CENTER = 1,
        FTA_RIGHT = 2
    }
}
