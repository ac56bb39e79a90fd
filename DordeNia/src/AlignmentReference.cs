namespace DordeNia
{
    /// <summary>
    /// Native IAxisLabel::AlignmentReference. AR_CENTER is zero, the value GetAlignmentReference
    /// answers.
    /// </summary>
    public enum AlignmentReference
    {
        AR_CENTER = 0,
        AR_LEFT_TOP = 1,
        AR_RIGHT_BOTTOM = 2
    }
}
