/*
 * Defines a single member, FTRA_XYZ, equal to 0, which is also the default value.
 */
namespace DordeNia
{
    public enum FacTripleDataAxes
    {
        FTRA_XYZ = 0
    }
}
