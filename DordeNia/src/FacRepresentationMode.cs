/*
 * Defines three int constants 0 to 2; a zero-initialised field holds FRM_EQUIDISTANT_AUTOWIDTH.
 */
namespace DordeNia
{
    public enum FacRepresentationMode
    {
        FRM_EQUIDISTANT_AUTOWIDTH = 0,
        FRM_POSWIDTH = 1,
        FRM_POSPOS = 2
    }
}
