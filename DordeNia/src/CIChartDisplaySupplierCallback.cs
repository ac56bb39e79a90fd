/*
 * Wraps a native chart display supplier callback behind the managed IChartDisplaySupplierCallback
 * interface, holding a raw pointer in Reference that a constructor or SetIFReference must set.
 * Every method sends its arguments as an object array, with a matching list of native type names,
 * through the inherited CallNative. For ref parameters, the method copies the array slots back
 * into the caller's variables after the call. Methods with a bool result cast the returned object
 * only after those copies are made.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for IChartDisplaySupplierCallback unit and objects.
    /// </summary>
    public class CIChartDisplaySupplierCallback : CWrapperHelper, IChartDisplaySupplierCallback
    {
        #region -------------------------Public-----------------------------

        #region Constructors and Destructor

        /// <summary>
        /// CIChartDisplaySupplierCallback constructor.
        /// </summary>
        public CIChartDisplaySupplierCallback()
        {
            unsafe
            {
                unsafe
        {
                    // The flag turns true only after Reference is assigned, so Dispose(true) in
                    // the finally block runs only if that assignment throws.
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
        /// CIChartDisplaySupplierCallback constructor.
        /// </summary>
        /// <param name="Arg">IntPtr pointer to CIChartDisplaySupplierCallback.</param>
        public CIChartDisplaySupplierCallback(IntPtr Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {
                    // IntPtr.Zero is not rejected; it leaves Reference null, as the parameterless
                    // constructor does.
                    Reference = (CalteVik.IChartDisplaySupplierCallback*)Arg.ToPointer();
                    fail = true;
                }
                finally
                {
                    if (!fail) this.Dispose(true);
                }
            }
        }

        /// <summary>
        /// CIChartDisplaySupplierCallback constructor.
        /// </summary>
        /// <param name="Arg">Pointer to CIChartDisplaySupplierCallback.</param>
        unsafe public CIChartDisplaySupplierCallback(CalteVik.IChartDisplaySupplierCallback* Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {

                    // Stores the pointer as given.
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
        unsafe public void SetIFReference(CalteVik.IChartDisplaySupplierCallback* Arg)
        {
            // Replaces the pointer; no other action is taken on the old one.
            Reference = Arg;
        }

        /// <summary>
        /// Pointer to underlying IChartDisplaySupplierCallback interface.
        /// </summary>
        unsafe public CalteVik.IChartDisplaySupplierCallback* Reference;

        #endregion
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Signature lists give the native parameter types in the order of the __Args array built
        /// by the matching public method; an empty list means no arguments.
        /// </summary>
        private List<string> DoDisplayUpdate0_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// The smart pointer argument comes first and the enable flag second, matching { spDO,
        /// bEnable }.
        /// </summary>
        private List<string> DoDisplayObjectEditEnable1_Signature()
        {
            return new List<string>() {
                    "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>",
                    "bool"
                };
        }

        /// <summary>
        /// The string goes where char* is listed, and the List&lt;double&gt; where a
        /// std::vector&lt;double&gt; is listed, at index 2.
        /// </summary>
        private List<string> GetScaleLimits2_Signature()
        {
            return new List<string>() {
                    "char*",
                    "int",
                    "std::vector<double,std::allocator<double> >"
                };
        }

        /// <summary>
        /// Five entries: object id, object index, scale index, then the two limit values that
        /// GetDisplayObjectLimits reads back from indexes 3 and 4.
        /// </summary>
        private List<string> GetDisplayObjectLimits3_Signature()
        {
            return new List<string>() {
                    "char*",
                    "int",
                    "int",
                    "double",
                    "double"
                };
        }

        /// <summary>
        /// The List&lt;string&gt; candidate list is listed as a vector of char const* at index 2,
        /// the only slot that DecideRefTraceAssignment reads back.
        /// </summary>
        private List<string> DecideRefTraceAssignment4_Signature()
        {
            return new List<string>() {
                    "CalteVik::CSmartPtr<CalteVik::CMarkerExt,CalteVik::IMarkerExt>",
                    "int",
                    "std::vector<char const *,std::allocator<char const *> >"
                };
        }

        #endregion

        public virtual unsafe void DoDisplayUpdate()
        {
            object[] __Args = new object[] { };
            // No arguments and no result: the call goes through CallNative with an empty array and
            // "void".
            CallNative(Reference, "DoDisplayUpdate", DoDisplayUpdate0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void DoDisplayObjectEditEnable(ref global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject spDO, bool bEnable)
        {
            object[] __Args = new object[] { spDO, bEnable };
            CallNative(Reference, "DoDisplayObjectEditEnable", DoDisplayObjectEditEnable1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Only slot 0 is read back; bEnable is passed by value, and any change to its slot is
            // ignored.
            spDO = (global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject)__Args[0];
        }

        public virtual unsafe bool GetScaleLimits(string cCoordSys, int iScaleIdx, ref global::System.Collections.Generic.List<double> dScaleLimits)
        {
            object[] __Args = new object[] { cCoordSys, iScaleIdx, dScaleLimits };
            object __RetVal = CallNative(Reference, "GetScaleLimits", GetScaleLimits2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The list is assigned before the bool result is cast, so the caller's list is updated
            // even when the call returns false.
            dScaleLimits = (global::System.Collections.Generic.List<double>)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetDisplayObjectLimits(string cDisplayObjectId, int iDisplayObjectIdx, int iScaleIdx, ref double dMin, ref double dMax)
        {
            object[] __Args = new object[] { cDisplayObjectId, iDisplayObjectIdx, iScaleIdx, dMin, dMax };
            object __RetVal = CallNative(Reference, "GetDisplayObjectLimits", GetDisplayObjectLimits3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Worked example: with __Args = { id, 0, 1, dMin, dMax }, the new minimum comes from
            // index 3 and the maximum from index 4; each unboxing cast throws if CallNative left a
            // value that is not a double there.
            dMin = (double)__Args[3]; dMax = (double)__Args[4];
            return (bool)__RetVal;
        }

        public virtual unsafe bool DecideRefTraceAssignment(global::DordeNia.CSmartPtr_CMarkerExt_IMarkerExt spMarker, int iItemIndex, ref global::System.Collections.Generic.List<string> vCandidateList)
        {
            object[] __Args = new object[] { spMarker, iItemIndex, vCandidateList };
            object __RetVal = CallNative(Reference, "DecideRefTraceAssignment", DecideRefTraceAssignment4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Only the candidate list is refreshed, from slot 2; spMarker and iItemIndex are
            // passed by value and not read back.
            vCandidateList = (global::System.Collections.Generic.List<string>)__Args[2];
            return (bool)__RetVal;
        }
    }
}
