/*
 * Wraps a native layout cell behind the managed ILayoutCellGF interface, with a raw pointer in
 * Reference set by a constructor or SetIFReference. Each method hands an argument array, the
 * native method name and a list of native parameter type names to the inherited CallNative, and
 * casts the object it returns. Position, span and size policy each have a setter and a getter that
 * take a LayoutOrientation first, so every value is addressed per orientation. BaseObject and
 * LayoutCell give access to related native objects as smart pointer wrappers.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for ILayoutCellGF unit and objects.
    /// </summary>
    public class CILayoutCellGF : CWrapperHelper, ILayoutCellGF
    {
        #region -------------------------Public-----------------------------

        #region Constructors and Destructor

        /// <summary>
        /// CILayoutCellGF constructor.
        /// </summary>
        public CILayoutCellGF()
        {
            unsafe
            {
                unsafe
        {
                    // fail turns true once Reference is assigned, so Dispose(true) in the finally
                    // block runs only if the assignment throws.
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
        /// CILayoutCellGF constructor.
        /// </summary>
        /// <param name="Arg">IntPtr pointer to CILayoutCellGF.</param>
        public CILayoutCellGF(IntPtr Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {
                    // IntPtr.Zero is accepted and gives a null Reference, the same as the
                    // parameterless constructor.
                    Reference = (CalteVik.ILayoutCellGF*)Arg.ToPointer();
                    fail = true;
                }
                finally
                {
                    if (!fail) this.Dispose(true);
                }
            }
        }

        /// <summary>
        /// CILayoutCellGF constructor.
        /// </summary>
        /// <param name="Arg">Pointer to CILayoutCellGF.</param>
        unsafe public CILayoutCellGF(CalteVik.ILayoutCellGF* Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {

                    // Keeps the pointer exactly as passed.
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
        unsafe public void SetIFReference(CalteVik.ILayoutCellGF* Arg)
        {
            // Overwrites the pointer; nothing else is done with the one it replaces.
            Reference = Arg;
        }

        /// <summary>
        /// Pointer to underlying ILayoutCellGF interface.
        /// </summary>
        unsafe public CalteVik.ILayoutCellGF* Reference;

        #endregion
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Each *_Signature list names the native parameter types in the order of its method's
        /// __Args array; an empty list means no arguments.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// Empty, because LayoutCell takes no arguments; its smart pointer return type is named in
        /// the call itself.
        /// </summary>
        private List<string> LayoutCell1_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// The orientation enum is named by its nested native type, followed by "int" for the
        /// position value.
        /// </summary>
        private List<string> SetSGLPosition2_Signature()
        {
            return new List<string>() {
                    "CalteVik::ILayoutCellGF::LayoutOrientation",
                    "int"
                };
        }

        /// <summary>
        /// Only the orientation is listed; the int position comes back as the call's result, not
        /// through an argument.
        /// </summary>
        private List<string> GetSGLPosition3_Signature()
        {
            return new List<string>() {
                    "CalteVik::ILayoutCellGF::LayoutOrientation"
                };
        }

        /// <summary>
        /// Same shape as SetSGLPosition: orientation, then an int span.
        /// </summary>
        private List<string> SetSGLSpan4_Signature()
        {
            return new List<string>() {
                    "CalteVik::ILayoutCellGF::LayoutOrientation",
                    "int"
                };
        }

        private List<string> GetSGLSpan5_Signature()
        {
            return new List<string>() {
                    "CalteVik::ILayoutCellGF::LayoutOrientation"
                };
        }

        /// <summary>
        /// Both enums are given by their nested native type names, orientation first and then the
        /// size policy.
        /// </summary>
        private List<string> SetSGLPolicy6_Signature()
        {
            return new List<string>() {
                    "CalteVik::ILayoutCellGF::LayoutOrientation",
                    "CalteVik::ILayoutCellGF::SizePolicyGF"
                };
        }

        /// <summary>
        /// Only the orientation is listed; the policy comes back as the result.
        /// </summary>
        private List<string> GetSGLPolicy7_Signature()
        {
            return new List<string>() {
                    "CalteVik::ILayoutCellGF::LayoutOrientation"
                };
        }

        /// <summary>
        /// No parameters, matching the empty __Args of checkInvalidateSize.
        /// </summary>
        private List<string> checkInvalidateSize8_Signature()
        {
            return new List<string>() {

                };
        }

        #endregion

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // The returned object is cast to the smart pointer wrapper; null stays null, and
            // another type throws InvalidCastException.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CLayoutCell_ILayoutCell LayoutCell()
        {
            object[] __Args = new object[] { };
            // Works the same way as BaseObject, but the native return type names a smart pointer
            // to a layout cell.
            object __RetVal = CallNative(Reference, "LayoutCell", LayoutCell1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args);
            return (CSmartPtr_CLayoutCell_ILayoutCell)__RetVal;
        }

        public virtual unsafe void SetSGLPosition(LayoutOrientation eLayoutOrientation, int iPosition)
        {
            // The orientation enum is boxed into slot 0 and the position into slot 1, matching the
            // two signature entries.
            object[] __Args = new object[] { eLayoutOrientation, iPosition };
            CallNative(Reference, "SetSGLPosition", SetSGLPosition2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe int GetSGLPosition(LayoutOrientation eLayoutOrientation)
        {
            object[] __Args = new object[] { eLayoutOrientation };
            // The boxed result is unboxed to int; a null result throws NullReferenceException, and
            // a boxed value of another type throws InvalidCastException.
            object __RetVal = CallNative(Reference, "GetSGLPosition", GetSGLPosition3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        public virtual unsafe void SetSGLSpan(LayoutOrientation eLayoutOrientation, int iSpan)
        {
            object[] __Args = new object[] { eLayoutOrientation, iSpan };
            // Nothing is read back after the call: both arguments are passed by value and there is
            // no result.
            CallNative(Reference, "SetSGLSpan", SetSGLSpan4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe int GetSGLSpan(LayoutOrientation eLayoutOrientation)
        {
            object[] __Args = new object[] { eLayoutOrientation };
            // Reads the span for one orientation only; spans for other orientations need a
            // separate call each.
            object __RetVal = CallNative(Reference, "GetSGLSpan", GetSGLSpan5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        public virtual unsafe void SetSGLPolicy(LayoutOrientation eLayoutOrientation, SizePolicyGF eSizePolicy)
        {
            object[] __Args = new object[] { eLayoutOrientation, eSizePolicy };
            // The policy enum is boxed into slot 1 after the orientation in slot 0.
            CallNative(Reference, "SetSGLPolicy", SetSGLPolicy6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe SizePolicyGF GetSGLPolicy(LayoutOrientation eLayoutOrientation)
        {
            object[] __Args = new object[] { eLayoutOrientation };
            // The result is unboxed to SizePolicyGF, and the native type name is passed so that
            // CallNative receives the nested enum name.
            object __RetVal = CallNative(Reference, "GetSGLPolicy", GetSGLPolicy7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SizePolicyGF), "CalteVik::ILayoutCellGF::SizePolicyGF", __Args);
            return (SizePolicyGF)__RetVal;
        }

        public virtual unsafe void checkInvalidateSize()
        {
            object[] __Args = new object[] { };
            // Takes no arguments and gives no result: an empty array and "void".
            CallNative(Reference, "checkInvalidateSize", checkInvalidateSize8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }
    }
}
