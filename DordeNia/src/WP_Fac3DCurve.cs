using System.Runtime.ExceptionServices;

namespace DordeNia
{
    public partial class WP_Fac3DCurve : CIFac3DCurve
    {
        /// <summary>
        /// Reference to the C++ structure that holds the proxy pointer
        /// </summary>
        public unsafe CalteVik.sg* pSPReference;
        /// <summary>
        /// Holds the current reference to the WF interface object
        /// </summary>
        public CIFac3DCurve m_Object;
        /// <summary>
        /// Overridden method to release any resources in a controlled way.
        /// </summary>
        /// <param name="bDispose">True if the object is disposed by earlier call of Dispose() method,
        /// otherwise false.</param>
        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose(bool bDispose)
        {
            // CleanUp runs only on explicit disposal. Putting base.Dispose in the finally block
            // means the base is disposed even if CleanUp throws.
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
                // During finalization managed references are not touched, so only the base class
                // cleans up.
                base.Dispose(false);
            }
        }
    }

}
