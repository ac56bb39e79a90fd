/*
 * Defines five int constants 0 to 4; a zero-initialised field holds FOB_HIDE.
 */
namespace DordeNia
{
    public enum FacOutsideBehaviour
    {
        FOB_HIDE = 0,
        FOB_CLIP = 1,
        FOB_BLOCK_INSIDE = 2,
        FOB_SWITCH_SYMBOL_BLOCKING = 3,
        FOB_SWITCH_SYMBOL_CLIPPING = 4
    }
}
