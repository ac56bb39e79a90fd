/*
 * Defines seven constants 0 to 6 with HSOB_UNDEFINED as default; the numbers differ from
 * FacOutsideBehaviour (HIDE is 4 here, 0 there), so a cast between them changes the name.
 */
namespace DordeNia
{
    public enum HotSpotOutsideBehaviour
    {
        HSOB_UNDEFINED = 0,
        HSOB_BLOCKING = 1,
        HSOB_BLOCK_INSIDE = 2,
        HSOB_CLIPPING = 3,
        HSOB_HIDE = 4,
        HSOB_SWITCH_SYMBOL_BLOCKING = 5,
        HSOB_SWITCH_SYMBOL_CLIPPING = 6
    }
}
