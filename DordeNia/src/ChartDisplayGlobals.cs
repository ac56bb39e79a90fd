namespace DordeNia
{
    /// <summary>
    /// Settings shared by every chart display in the process.
    /// </summary>
    internal static class ChartDisplayGlobals
    {
        /// <summary>
        /// Whether WResourceHelper checks resources strictly. It starts on;
        /// WChartDisplay.SetDoSecureResourceCheck can only switch it off.
        /// </summary>
        internal static bool bDoSecureResourceCheck = true;
    }
}
