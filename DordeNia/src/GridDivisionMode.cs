/*
 * Defines nine contiguous int constants 0 to 8; GDM_NONE is 0, so it is the default value.
 */
namespace DordeNia
{
    public enum GridDivisionMode
    {
        GDM_NONE = 0,
        GDM_FIX = 1,
        GDM_FIX_REF_RELATED = 2,
        GDM_VAR = 3,
        GDM_VAR_REF_RELATED = 4,
        GDM_1_POW10 = 5,
        GDM_2_POW10 = 6,
        GDM_5_POW10 = 7,
        GDM_AUTOMATIC = 8
    }
}
