/*
 * Defines two constants, 0 and 1; the default value is HS_ZORDER.
 */
namespace DordeNia
{
    public enum HitSort
    {
        HS_ZORDER = 0,
        HS_DISTANCE = 1
    }
}
