/*
 * Defines three named int constants numbered 0 to 2; a zero-initialised field of this type holds
 * FLOOR_BYOBJECTID.
 */
namespace DordeNia
{
    public enum FacLegendObjectOrderRule
    {
        FLOOR_BYOBJECTID = 0,
        FLOOR_BYENTRYTEXT = 1,
        FLOOR_BYORDERVALUE = 2
    }
}
