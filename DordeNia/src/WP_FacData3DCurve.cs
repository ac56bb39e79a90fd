using System.Runtime.ExceptionServices;

namespace DordeNia
{
    /// <summary>
    /// Interface class to wrap the IFacData interface.
    /// </summary>
    public partial class WP_FacData3DCurve : CWIFacData
    {
        /// <summary>
        /// Reference to the C++ structure that holds the proxy pointer
        /// </summary>
        public unsafe CalteVik.sg* pSPReference;
        /// <summary>
        /// Holds the current reference to the WF interface object
        /// </summary>
        public CWIFacData m_Object;
        /// <summary>
        /// Overridden method to release any resources in a controlled way.
        /// </summary>
        /// <param name="bDispose">True if the object is disposed by earlier call of Dispose() method,
        /// otherwise false.</param>
        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose(bool bDispose)
        {
            // CleanUp runs only on explicit disposal. The base is disposed in the finally block
            // whether or not CleanUp succeeds.
            if (bDispose)
            {
                try
                {
                    CleanUp();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                // The finalizer path skips CleanUp because managed objects reachable from here may
                // already be finalized.
                base.Dispose(false);
            }
        }
    }
}
