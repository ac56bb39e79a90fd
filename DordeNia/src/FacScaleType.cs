/*
 * Defines six scale constants numbered 0 to 5, followed by a trailing count entry.
 */
namespace DordeNia
{
    public enum FacScaleType
    {
        FST_LIN = 0,
        FST_LOG = 1,
        FST_EXP_LEVEL = 2,
        FST_EXP_POWER = 3,
        FST_RAD = 4,
        FST_DEG = 5,
        /// <summary>
        /// FST_Count equals 6, the number of members before it, so it can size an array indexed by
        /// this enum; it is not itself one of those six.
        /// </summary>
        FST_Count = 6
    }
}
