/*
 * Wraps a native IBufferCallback pointer so managed code can forward NewDataNeeded calls to it.
 * The pointer is set by a constructor or by SetIFReference, and NewDataNeeded passes its four
 * flags to CallNative with a list of type names that must match them in count and order.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
    /********************************************/
    /**** CIBufferCallback declaration ****/
    public class CIBufferCallback : CWrapperHelper, IBufferCallback
    {

        /// <summary>
        /// Null until a constructor or SetIFReference sets it; CallNative receives it unchanged as
        /// the call target.
        /// </summary>
        public unsafe CalteVik.IBufferCallback* Reference;

        public unsafe CIBufferCallback()
        {
            try
            {
                Reference = null;
            }
            catch (Exception)
            {
                // Releases what the base holds before rethrowing.
                base.Dispose(true);
                throw;
            }
        }

        public unsafe CIBufferCallback(IntPtr Arg)
        {
            try
            {
                // IntPtr.Zero yields a null Reference, as the parameterless constructor does.
                Reference = (CalteVik.IBufferCallback*)Arg.ToPointer();
            }
            catch (Exception)
            {
                base.Dispose(true);
                throw;
            }
        }

        public unsafe CIBufferCallback(CalteVik.IBufferCallback* Arg)
        {
            try
            {
                Reference = Arg;
            }
            catch (Exception)
            {
                base.Dispose(true);
                throw;
            }
        }

        public unsafe void SetIFReference(CalteVik.IBufferCallback* Arg)
        {
            Reference = Arg;
        }

        // Parameters signature methods
        private List<string> NewDataNeeded0_Signature()
        {
            // One native type name per NewDataNeeded parameter, in declaration order.
            List<string> functionSignature = new List<string>();
            functionSignature.Add("bool");
            functionSignature.Add("bool");
            functionSignature.Add("bool");
            functionSignature.Add("bool");
            return functionSignature;
        }

        public virtual unsafe void NewDataNeeded(bool bResize, bool bScaleChange, bool bZoom, bool bNewBuffer)
        {
            object[] __Args = new object[] { bResize, bScaleChange, bZoom, bNewBuffer };
            // GetCurrentMethod passes this managed method to CallNative; typeof(void) and "void"
            // describe the return.
            CallNative(Reference, "NewDataNeeded", NewDataNeeded0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }
    }
}
