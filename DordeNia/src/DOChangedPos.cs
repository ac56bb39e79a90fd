namespace DordeNia
{
    /// <summary>
    /// Managed only: which coordinate a DOPosChangedArgs reports, a position change or an edit request.
    /// </summary>
    public enum DOChangedPos
    {
        PosX = 0,
        PosY = 1,
        PosZ = 2,
        EditRequestPosX = 3,
        EditRequestPosY = 4,
        EditRequestPosZ = 5
    }
}
