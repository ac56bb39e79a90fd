namespace DordeNia
{
    /// <summary>
    /// Native IBaseObject::BaseCloneOptions: BCO_SHALLOW copies the object itself, BCO_DEEP also the
    /// objects it owns.
    /// </summary>
    public enum BaseCloneOptions
    {
        BCO_SHALLOW = 0,
        BCO_DEEP = 1
    }
}
