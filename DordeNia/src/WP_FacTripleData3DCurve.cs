using System.Runtime.ExceptionServices;

namespace DordeNia
{
    /// <summary>
    /// Interface class to wrap the IFacTripleData interface class.
    /// </summary>
    public partial class WP_FacTripleData3DCurve : CWIFacTripleData
    {
        /// <summary>
        /// Reference to the C++ structure that holds the proxy pointer
        /// </summary>
        public unsafe CalteVik.sg* pSPReference;
        /// <summary>
        /// Holds the current reference to the WF interface object
        /// </summary>
        public CWIFacTripleData m_Object;
        /// <summary>
        /// Overridden method to release any resources in a controlled way.
        /// </summary>
        /// <param name="bDispose">True if the object is disposed by earlier call of Dispose() method,
        /// otherwise false.</param>
        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose(bool bDispose)
        {
            // CleanUp runs only on explicit disposal. base.Dispose(true) in the finally block
            // still runs if CleanUp throws.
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
                // During finalization only the base class runs its own cleanup, and this class's
                // managed state is left untouched.
                base.Dispose(false);
            }
        }
    }
}
