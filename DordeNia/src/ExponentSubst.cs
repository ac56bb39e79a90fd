namespace DordeNia
{
    /// <summary>
    /// Native IAxisLabel::ExponentSubst: how label exponents are written. ES_NONE is zero.
    /// </summary>
    public enum ExponentSubst
    {
        ES_NONE = 0,
        ES_PREFIX = 1,
        ES_POWER_OF_TEN = 2
    }
}
