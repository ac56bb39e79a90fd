namespace DordeNia
{
    /// <summary>
    /// Native ILabelFormatter::AdaptExponents: whether the labels of one axis share a common exponent.
    /// AE_OFF is zero.
    /// </summary>
    public enum AdaptExponents
    {
        AE_OFF = 0,
        AE_ON = 1
    }
}
