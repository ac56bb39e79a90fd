/*
 * Wraps a native auto-scale helper behind the managed IAutoScaleHelper interface, keeping a raw
 * pointer to it in Reference. Each public call puts its arguments into an object array and passes
 * that array to the inherited CallNative. With it go the pointer, the native method name, a list
 * of native parameter type names, the calling method's reflection info, and the managed and native
 * return types. The pointer has to be set by a constructor or SetIFReference before any call. For
 * the one ref parameter, the value is read back from the argument array after CallNative returns.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for IAutoScaleHelper unit and objects.
    /// </summary>
    public class CIAutoScaleHelper : CWrapperHelper, IAutoScaleHelper
    {
        #region -------------------------Public-----------------------------

        #region Constructors and Destructor

        /// <summary>
        /// CIAutoScaleHelper constructor.
        /// </summary>
        public CIAutoScaleHelper()
        {
            unsafe
            {
                unsafe
        {
                    // fail becomes true only once the assignment has finished, so the finally
                    // block calls Dispose(true) only when the assignment throws; despite its name,
                    // true here means success.
                    bool fail = false;

                    try
                    {
                        Reference = null;
                        fail = true;
                    }
                    finally
                    {
                        if (!fail) this.Dispose(true);
                    }
                }
            }
        }

        /// <summary>
        /// CIAutoScaleHelper constructor.
        /// </summary>
        /// <param name="Arg">IntPtr pointer to CIAutoScaleHelper.</param>
        public CIAutoScaleHelper(IntPtr Arg)
        {
            // A wrapper built by the parameterless constructor has a null Reference, and any call
            // on it sends a null pointer to CallNative until SetIFReference supplies one.
            unsafe
            {
                bool fail = false;

                try
                {
                    // There is no check on Arg: IntPtr.Zero gives a null Reference, the same state
                    // as the parameterless constructor.
                    Reference = (CalteVik.IAutoScaleHelper*)Arg.ToPointer();
                    fail = true;
                }
                finally
                {
                    if (!fail) this.Dispose(true);
                }
            }
        }

        /// <summary>
        /// CIAutoScaleHelper constructor.
        /// </summary>
        /// <param name="Arg">Pointer to CIAutoScaleHelper.</param>
        unsafe public CIAutoScaleHelper(CalteVik.IAutoScaleHelper* Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {

                    // Only the pointer is stored; nothing is done with the object it points to.
                    Reference = Arg;
                    fail = true;
                }
                finally
                {
                    if (!fail) this.Dispose(true);
                }
            }
        }

        #endregion

        /// <summary>
        /// Sets reference to IFoundation object.
        /// </summary>
        unsafe public void SetIFReference(CalteVik.IAutoScaleHelper* Arg)
        {
            // Only reassigns the field, with no other action on the previous pointer; later calls
            // go to the new object.
            Reference = Arg;
        }

        /// <summary>
        /// Pointer to underlying IAutoScaleHelper interface.
        /// </summary>
        unsafe public CalteVik.IAutoScaleHelper* Reference;

        #endregion
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Each *_Signature method builds a new list of native parameter type names in the same
        /// order as the matching __Args array; an empty list goes with a call that takes no
        /// arguments.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> CalculateAutoScale1_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// One entry, lining up with the single element of __Args in
        /// SetChartDisplaySupplierCallback.
        /// </summary>
        private List<string> SetChartDisplaySupplierCallback2_Signature()
        {
            return new List<string>() {
                    "CalteVik::IChartDisplaySupplierCallback*"
                };
        }

        #endregion

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // The result comes back as object and is cast to the smart pointer wrapper type; a
            // null result stays null, while an object of another type throws InvalidCastException.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe void CalculateAutoScale()
        {
            object[] __Args = new object[] { };
            // typeof(void) and "void" mark a call with no result, and the value CallNative returns
            // is not used.
            CallNative(Reference, "CalculateAutoScale", CalculateAutoScale1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetChartDisplaySupplierCallback(ref IChartDisplaySupplierCallback pChartDisplaySupplierCallback)
        {
            object[] __Args = new object[] { pChartDisplaySupplierCallback };
            CallNative(Reference, "SetChartDisplaySupplierCallback", SetChartDisplaySupplierCallback2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The ref argument is replaced by whatever CallNative left in slot 0 of __Args; if the
            // slot was not written, the caller gets back the same object it passed in.
            pChartDisplaySupplierCallback = (IChartDisplaySupplierCallback)__Args[0];
        }
    }
}
