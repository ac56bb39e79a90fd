namespace DordeNia
{
    /// <summary>
    /// FAT_TEXT is zero: an annotation shows its text; FAT_DATA shows the data at its hot spot.
    /// </summary>
    public enum FacAnnotationType
    {
        FAT_TEXT = 0,
        FAT_DATA = 1
    }
}
