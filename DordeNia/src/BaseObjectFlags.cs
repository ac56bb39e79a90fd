namespace DordeNia
{
    /// <summary>
    /// Native IBaseObject::BaseObjectFlags. BOF_NONE is zero.
    /// </summary>
    public enum BaseObjectFlags
    {
        BOF_NONE = 0
    }
}
