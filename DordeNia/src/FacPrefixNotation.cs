/*
 * Defines four int constants 0 to 3; the default value is FPN_NONE.
 */
namespace DordeNia
{
    public enum FacPrefixNotation
    {
        FPN_NONE = 0,
        FPN_BOTH = 1,
        FPN_NEGATIV = 2,
        FPN_POSITIV = 3
    }
}
