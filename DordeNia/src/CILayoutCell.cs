/*
 * Forwards the geometry requests of a native layout cell from managed code through CallNative,
 * using a single stored pointer. Position and size go to the native side as four ints in a fixed
 * order: left, top, width and height. The getters pass their current values in and copy whatever
 * comes back in the argument array into the caller's variables.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native layout cell; the pointer is copied in, never created here.
    /// </summary>
    public class CILayoutCell : CWrapperHelper, ILayoutCell
    {

        /// <summary>
        /// Every call in this class targets this pointer, and it can be replaced from outside
        /// because the field is public.
        /// </summary>
        public unsafe CalteVik.ILayoutCell* Reference;

        /// <summary>
        /// The base() initializer runs first, so only the body below is covered by the disposal in
        /// finally.
        /// </summary>
        public unsafe CILayoutCell():
            base()
        {
            // Disposes the base only when the assignment below did not complete.
            bool noexcept = false;
            try
            {
                // Null means no native cell is attached yet.
                Reference = (CalteVik.ILayoutCell*)0;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// IntPtr.Zero gives a null pointer, as the parameterless constructor does.
        /// </summary>
        public unsafe CILayoutCell(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // No validation of the incoming address is done.
                Reference = (CalteVik.ILayoutCell*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CILayoutCell(CalteVik.ILayoutCell* Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                Reference = Arg;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// Overwrites the pointer; any earlier one is simply dropped.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.ILayoutCell* Arg)
        {
            // No other field refers to the old cell, so later calls simply go to Arg.
            Reference = Arg;
        }
        private List<String> BaseObject0_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        /// <summary>
        /// The four entries line up with SetGeometry's arguments in order: left, top, width,
        /// height.
        /// </summary>
        private List<String> SetGeometry1_Signature()
        {
            List<String> Ret = new List<String>();
            // Geometry is passed as four ints; their order must match the native declaration.
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            return Ret;
        }

        private List<String> GetGeometry2_Signature()
        {
            List<String> Ret = new List<String>();
            // Same four-int shape as SetGeometry.
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            return Ret;
        }

        private List<String> GetResultingGeometry3_Signature()
        {
            List<String> Ret = new List<String>();
            // Resulting geometry also uses four ints, kept separate from the requested geometry.
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            return Ret;
        }

        private List<String> GetContentSize4_Signature()
        {
            List<String> Ret = new List<String>();
            // Content size is two ints.
            Ret.Add("int");
            Ret.Add("int");
            return Ret;
        }

        /// <summary>
        /// The cast to the smart-pointer type is a reference conversion, so a null result from
        /// CallNative comes back as null instead of throwing.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// For example, SetGeometry(10, 20, 300, 200) boxes { 10, 20, 300, 200 }, matching the four
        /// "int" entries in order.
        /// </summary>
        public virtual unsafe void SetGeometry(int iLeft, int iTop, int iWidth, int iHeight)
        {
            object[] __Args = new object[] { iLeft, iTop, iWidth, iHeight };
            CallNative(Reference, "SetGeometry", SetGeometry1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The caller's current values are boxed in before the call, so the argument array is never
        /// empty when CallNative sees it.
        /// </summary>
        public virtual unsafe void GetGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight)
        {
            object[] __Args = new object[] { iLeft, iTop, iWidth, iHeight };
            CallNative(Reference, "GetGeometry", GetGeometry2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // If CallNative leaves a slot unchanged, unboxing it gives back the caller's original
            // value. For example, iLeft stays 10 if slot 0 still holds 10.
            iLeft = (int)__Args[0]; iTop = (int)__Args[1]; iWidth = (int)__Args[2]; iHeight = (int)__Args[3];
        }

        /// <summary>
        /// Same in-and-out pattern as GetGeometry, but forwarded under a different native name, so
        /// requested and resulting geometry are queried separately.
        /// </summary>
        public virtual unsafe void GetResultingGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight)
        {
            object[] __Args = new object[] { iLeft, iTop, iWidth, iHeight };
            CallNative(Reference, "GetResultingGeometry", GetResultingGeometry3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            iLeft = (int)__Args[0]; iTop = (int)__Args[1]; iWidth = (int)__Args[2]; iHeight = (int)__Args[3];
        }

        /// <summary>
        /// Only width and height, so the argument array has two slots, read back in that order.
        /// </summary>
        public virtual unsafe void GetContentSize(ref int iWidth, ref int iHeight)
        {
            object[] __Args = new object[] { iWidth, iHeight };
            CallNative(Reference, "GetContentSize", GetContentSize4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            iWidth = (int)__Args[0]; iHeight = (int)__Args[1];
        }
    } // end of class CILayoutCell

} // end of namespace DordeNia
