/*
 * Gives managed code access to a native context group: its visibility flags, its parent
 * combination, the placing, reordering and removal of child objects by string id, and queries for
 * child and parent id lists. Each method boxes its arguments and passes Reference, the native
 * member name and a signature list to CallNative. It then unboxes or casts the result, and copies
 * ref list parameters back from the argument array. Reference comes from a constructor or
 * SetIFReference and is read afresh on every call.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
#pragma warning disable 1692, 1591

namespace DordeNia
{
    /// <summary>
    /// Wraps a native IContextGroup pointer the same way CIBlitter does. The constructors store
    /// null or the caller's pointer and never pass it to CopyObject.
    /// </summary>
    public class CIContextGroup : CWrapperHelper, IContextGroup
    {
        /// <summary>
        /// A derived class declares a field with the same name. Code inside this class, and any
        /// wrapper call made through it, always reads this declaration.
        /// </summary>
        public unsafe CalteVik.IContextGroup* Reference ;

        /// <summary>
        /// Reference stays null until SetIFReference assigns it.
        /// </summary>
        public unsafe CIContextGroup()
        {
            bool Return = false;
            try
            {

                Reference = null;
                Return = true;
            }
            finally
            {
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// IntPtr.Zero gives a null Reference, since no check is made.
        /// </summary>
        public unsafe CIContextGroup(IntPtr Arg)
        {
            bool Return = false;
            try
            {

                Reference = (CalteVik.IContextGroup*)(Arg.ToPointer());
                Return = true;
            }
            finally
            {
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        public unsafe CIContextGroup(CalteVik.IContextGroup* Arg)
        {
            bool Return = false;
            try
            {

                Reference = (CalteVik.IContextGroup*)(Arg);
                Return = true;
            }
            finally
            {
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Overwrites Reference without any check, so null is accepted.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IContextGroup* Arg)
        {
            // Assignment only. The old pointer is dropped without any release call.
            Reference = Arg;
        }
        /// <summary>
        /// BaseObject takes no arguments. Its result type, a smart-pointer wrapper, is named at the
        /// call site.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetVisible1_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> GetVisible2_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        /// <summary>
        /// IsVisible and GetVisible are listed separately, and both take no arguments.
        /// </summary>
        private List<string> IsVisible3_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> SetVisibleInOverview4_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> GetVisibleInOverview5_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        /// <summary>
        /// Add and MoveTo both take two char* arguments followed by a ZPosition, the enum nested in
        /// ICoreTypes.
        /// </summary>
        private List<string> Add6_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("char*");
            lSignature.Add("CalteVik::ICoreTypes::ZPosition");
            return lSignature;
        }
        /// <summary>
        /// ToFront, ToBack, Remove and Sort each take a single char*.
        /// </summary>
        private List<string> ToFront7_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            return lSignature;
        }
        private List<string> ToBack8_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            return lSignature;
        }
        private List<string> MoveTo9_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("char*");
            lSignature.Add("CalteVik::ICoreTypes::ZPosition");
            return lSignature;
        }
        private List<string> Remove10_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            return lSignature;
        }
        private List<string> SetParentCombination11_Signature()
        {
            List<string> lSignature = new List<string>();

            // The enum is nested in IContextGroup natively, and GetParentCombination repeats that
            // spelling as its native return type.
            lSignature.Add("CalteVik::IContextGroup::ParentCombination");
            return lSignature;
        }
        private List<string> GetParentCombination12_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        /// <summary>
        /// Both id queries take a vector of const char pointers as their only parameter.
        /// </summary>
        private List<string> GetAllChildObjectIds13_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("std::vector<char const *,std::allocator<char const *> >");
            return lSignature;
        }
        private List<string> GetAllParentObjectIds14_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("std::vector<char const *,std::allocator<char const *> >");
            return lSignature;
        }
        private List<string> Sort15_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            return lSignature;
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // The managed smart-pointer type and its native template spelling are passed together.
            // The cast on the next line lets a null result through unchanged.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe void SetVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetVisible", SetVisible1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetVisible", GetVisible2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool IsVisible()
        {
            object[] __Args = new object[] { };
            // Passes the native name IsVisible rather than GetVisible, so the two wrappers reach
            // different native members even though both return bool.
            object __RetVal = CallNative(Reference, "IsVisible", IsVisible3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetVisibleInOverview(bool bVisibleInOverview)
        {
            object[] __Args = new object[] { bVisibleInOverview };
            CallNative(Reference, "SetVisibleInOverview", SetVisibleInOverview4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetVisibleInOverview()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetVisibleInOverview", GetVisibleInOverview5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool Add(string pId, string pRefId, ZPosition eZPosition)
        {
            // pId, pRefId and eZPosition fill slots 0 to 2 in the same order as the two char*
            // entries and the ZPosition of Add6_Signature.
            object[] __Args = new object[] { pId, pRefId, eZPosition };
            object __RetVal = CallNative(Reference, "Add", Add6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool ToFront(string pId)
        {
            object[] __Args = new object[] { pId };
            // The native bool is returned as is. A false result reaches the caller without any
            // exception raised here.
            object __RetVal = CallNative(Reference, "ToFront", ToFront7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool ToBack(string pId)
        {
            object[] __Args = new object[] { pId };
            // Same shape as ToFront. Only the native name and the signature method differ.
            object __RetVal = CallNative(Reference, "ToBack", ToBack8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool MoveTo(string pId, string pRefId, ZPosition eZPosition)
        {
            object[] __Args = new object[] { pId, pRefId, eZPosition };
            // Argument order matches Add. Only the member name and the signature method change.
            object __RetVal = CallNative(Reference, "MoveTo", MoveTo9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool Remove(string pId)
        {
            object[] __Args = new object[] { pId };
            // Like ToFront and ToBack, returns the native success flag unchanged. A null result
            // throws when unboxed.
            object __RetVal = CallNative(Reference, "Remove", Remove10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetParentCombination(ParentCombination eParentCombination)
        {
            object[] __Args = new object[] { eParentCombination };
            // The enum value is boxed as the managed ParentCombination and paired with the nested
            // native enum name.
            CallNative(Reference, "SetParentCombination", SetParentCombination11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe ParentCombination GetParentCombination()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetParentCombination", GetParentCombination12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ParentCombination), "CalteVik::IContextGroup::ParentCombination", __Args);
            return (ParentCombination)__RetVal;
        }

        public virtual unsafe void GetAllChildObjectIds(ref List<string> childIdVector)
        {
            object[] __Args = new object[] { childIdVector };
            CallNative(Reference, "GetAllChildObjectIds", GetAllChildObjectIds13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The native return is void, so results reach the caller only through the list copied
            // back from slot 0.
            childIdVector = (List<string>)__Args[0];
        }

        public virtual unsafe bool GetAllParentObjectIds(ref List<string> parentIdVector)
        {
            object[] __Args = new object[] { parentIdVector };
            object __RetVal = CallNative(Reference, "GetAllParentObjectIds", GetAllParentObjectIds14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // parentIdVector is reassigned before the bool is unboxed, so the caller's list
            // reflects the call even if that unbox throws.
            parentIdVector = (List<string>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void Sort(string pId)
        {
            object[] __Args = new object[] { pId };
            // Unlike the other reordering calls, Sort's native result is void. The wrapper returns
            // nothing and gives the caller no success flag.
            CallNative(Reference, "Sort", Sort15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }
    }
}
#pragma warning restore 1692, 1591
