namespace DordeNia
{
    /// <summary>
    /// Texts of the errors the library reports through ChartDisplayTools.PrintMessage0.
    /// </summary>
    internal static class CErrors
    {
        internal const string DisplayObjectNotInitialized = "The display object is not initialized.";
        internal const string UnsupportedArrayType = "Unsupported array type: use short[], float[] or double[].";
        internal const string InternalError = "Internal error.";
    }
}
