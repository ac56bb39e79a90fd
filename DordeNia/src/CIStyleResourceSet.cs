/*
 * Wraps a native style resource set behind the managed IStyleResourceSet interface, keeping a raw
 * pointer in Reference that a constructor or SetIFReference sets. Its methods address a two-index
 * table through pairs of UInt32 values: the table size, a color definition at a pair of indexes,
 * and a current index pair. Each call goes through the inherited CallNative with an object array
 * and a matching list of native type names. Methods with ref parameters copy the array slots back
 * before casting the bool result.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for IStyleResourceSet unit and objects.
    /// </summary>
    public class CIStyleResourceSet : CWrapperHelper, IStyleResourceSet
    {
        #region -------------------------Public-----------------------------

        #region Constructors and Destructor

        /// <summary>
        /// CIStyleResourceSet constructor.
        /// </summary>
        public CIStyleResourceSet()
        {
            unsafe
            {
                unsafe
        {
                    // fail turns true only after Reference is assigned, so the finally block calls
                    // Dispose(true) only when that assignment throws.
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
        /// CIStyleResourceSet constructor.
        /// </summary>
        /// <param name="Arg">IntPtr pointer to CIStyleResourceSet.</param>
        public CIStyleResourceSet(IntPtr Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {
                    // IntPtr.Zero is not rejected and leaves Reference null, the same as the
                    // parameterless constructor.
                    Reference = (CalteVik.IStyleResourceSet*)Arg.ToPointer();
                    fail = true;
                }
                finally
                {
                    if (!fail) this.Dispose(true);
                }
            }
        }

        /// <summary>
        /// CIStyleResourceSet constructor.
        /// </summary>
        /// <param name="Arg">Pointer to CIStyleResourceSet.</param>
        unsafe public CIStyleResourceSet(CalteVik.IStyleResourceSet* Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {

                    // Keeps the given pointer and nothing more.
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
        unsafe public void SetIFReference(CalteVik.IStyleResourceSet* Arg)
        {
            // Overwrites the field; the previous pointer gets no other handling.
            Reference = Arg;
        }

        /// <summary>
        /// Pointer to underlying IStyleResourceSet interface.
        /// </summary>
        unsafe public CalteVik.IStyleResourceSet* Reference;

        #endregion
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Signature lists give native parameter types in the order of the matching __Args array;
        /// an empty list means the call has no arguments.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// Empty, because StyleResource takes no arguments; the smart pointer result type appears
        /// in the call.
        /// </summary>
        private List<string> StyleResource1_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// Two unsigned ints, one for each table dimension, in the order uI0Count, uI1Count.
        /// </summary>
        private List<string> SetTableSize2_Signature()
        {
            return new List<string>() {
                   "unsigned int",
                    "unsigned int"
                };
        }

        /// <summary>
        /// Same entries as SetTableSize, although here both values are ref and read back from slots
        /// 0 and 1.
        /// </summary>
        private List<string> GetTableSize3_Signature()
        {
            return new List<string>() {
                   "unsigned int",
                    "unsigned int"
                };
        }

        /// <summary>
        /// The color definition is listed first, then the two table indexes, so the definition sits
        /// in slot 0 of __Args.
        /// </summary>
        private List<string> SetColorDefinition4_Signature()
        {
            return new List<string>() {
                    "CalteVik::IStyleResourceSet::ColorDefinition",
                    "unsigned int",
                    "unsigned int"
                };
        }

        /// <summary>
        /// Identical to SetColorDefinition's list; the two calls differ only in the native method
        /// name.
        /// </summary>
        private List<string> GetColorDefinition5_Signature()
        {
            return new List<string>() {
                    "CalteVik::IStyleResourceSet::ColorDefinition",
                    "unsigned int",
                    "unsigned int"
                };
        }

        /// <summary>
        /// The two index values, first and second.
        /// </summary>
        private List<string> SetCurrentIndex6_Signature()
        {
            return new List<string>() {
                   "unsigned int",
                    "unsigned int"
                };
        }

        /// <summary>
        /// Same list as SetCurrentIndex, though both values are read back after the call.
        /// </summary>
        private List<string> GetCurrentIndex7_Signature()
        {
            return new List<string>() {
                   "unsigned int",
                    "unsigned int"
                };
        }

        #endregion

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // The returned object is cast to the smart pointer wrapper; a null result stays null.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CStyleResource_IStyleResource StyleResource()
        {
            object[] __Args = new object[] { };
            // Works the same way as BaseObject, with a smart pointer to a style resource as the
            // native return type.
            object __RetVal = CallNative(Reference, "StyleResource", StyleResource1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResource_IStyleResource), "CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>", __Args);
            return (CSmartPtr_CStyleResource_IStyleResource)__RetVal;
        }

        public virtual unsafe bool SetTableSize(UInt32 uI0Count, UInt32 uI1Count)
        {
            object[] __Args = new object[] { uI0Count, uI1Count };
            // Both counts are boxed as UInt32 and passed by value; the bool result is unboxed, so
            // a null result throws NullReferenceException.
            object __RetVal = CallNative(Reference, "SetTableSize", SetTableSize2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetTableSize(ref UInt32 uI0Count, ref UInt32 uI1Count)
        {
            object[] __Args = new object[] { uI0Count, uI1Count };
            object __RetVal = CallNative(Reference, "GetTableSize", GetTableSize3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Each count is unboxed from its slot as UInt32, so a boxed value of any other integer
            // type there throws InvalidCastException. Worked example: a call with 0 and 0 returns
            // the values CallNative left at indexes 0 and 1, or 0 and 0 if those slots were not
            // written.
            uI0Count = (UInt32)__Args[0]; uI1Count = (UInt32)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetColorDefinition(ref WColorDefinition colorDefinition, UInt32 uI0, UInt32 uI1)
        {
            // The definition goes into slot 0, followed by the two indexes uI0 and uI1.
            object[] __Args = new object[] { colorDefinition, uI0, uI1 };
            object __RetVal = CallNative(Reference, "SetColorDefinition", SetColorDefinition4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Even for a setter, the definition is replaced by slot 0 after the call, and this
            // happens before the bool result is cast.
            colorDefinition = (WColorDefinition)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetColorDefinition(ref WColorDefinition colorDefinition, UInt32 uI0, UInt32 uI1)
        {
            object[] __Args = new object[] { colorDefinition, uI0, uI1 };
            object __RetVal = CallNative(Reference, "GetColorDefinition", GetColorDefinition5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The definition is copied back from slot 0 before the result is cast, so it is
            // updated even when the call returns false.
            colorDefinition = (WColorDefinition)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetCurrentIndex(UInt32 uI0, UInt32 uI1)
        {
            object[] __Args = new object[] { uI0, uI1 };
            // Passes the two indexes by value and returns only the bool result.
            object __RetVal = CallNative(Reference, "SetCurrentIndex", SetCurrentIndex6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetCurrentIndex(ref UInt32 uI0, ref UInt32 uI1)
        {
            object[] __Args = new object[] { uI0, uI1 };
            object __RetVal = CallNative(Reference, "GetCurrentIndex", GetCurrentIndex7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Worked example: with uI0 = 2 and uI1 = 5, __Args starts as { 2u, 5u }, and the
            // caller's variables take whatever is in slots 0 and 1 afterwards, which stay 2 and 5
            // if CallNative left the slots unchanged.
            uI0 = (UInt32)__Args[0]; uI1 = (UInt32)__Args[1];
            return (bool)__RetVal;
        }
    }
}
