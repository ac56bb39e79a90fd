using System.Diagnostics;

namespace DordeNia
{
    /// <summary>
    /// Small helpers shared by the wrappers.
    /// </summary>
    internal static class ChartDisplayTools
    {
        /// <summary>
        /// Reports a message (one of the CErrors texts) to the trace listeners; the caller goes on
        /// and returns its failure result itself.
        /// </summary>
        internal static void PrintMessage0(string sMessage)
        {
            Trace.WriteLine("DordeNia: " + sMessage);
        }
    }
}
