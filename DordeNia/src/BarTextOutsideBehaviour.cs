namespace DordeNia
{
    /// <summary>
    /// Native IHistogram::BarTextOutsideBehaviour: what a bar text does where it leaves its bar, in the
    /// order of SubBarTextOutsideBehaviour.
    /// </summary>
    public enum BarTextOutsideBehaviour
    {
        BTOB_CLIP = 0,
        BTOB_HIDE = 1
    }
}
