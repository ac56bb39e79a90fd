/*
 * Exposes a native hot spot object to managed code, with the same steps repeated in each method. A
 * public method packs its arguments into an object array. It then passes the stored Reference, the
 * native method name, the parameter type list from the matching *_Signature method, its own
 * MethodInfo, and the expected managed and native return types to the inherited CallNative.
 * Finally it casts what comes back. Methods with ref list parameters copy slot 0 of the array back
 * to the caller after the call. Reference must be set through a constructor or SetIFReference
 * first, because it is forwarded unchecked, null included.
 */
using System;
using System.Collections.Generic;

namespace DordeNia {
    /// <summary>
    /// Wraps a raw CalteVik.IHotSpotObject pointer. It has no IFLayoutableObject methods, so its own
    /// methods are numbered from 3 rather than 4.
    /// </summary>
    public class CIHotSpotObject : CWrapperHelper, IHotSpotObject {
        /// <summary>
        /// The target passed first to every CallNative in this class; the three constructors and
        /// SetIFReference are the only code here that assign it.
        /// </summary>
        public unsafe CalteVik.IHotSpotObject* Reference;
        /// <summary>
        /// Leaves Reference null, so any call made through this wrapper before SetIFReference
        /// reaches CallNative with a null target.
        /// </summary>
        public unsafe CIHotSpotObject() {
            // The flag is set as the last statement of the try body and tested in finally, so
            // base.Dispose(true) runs only when the body did not finish.
            bool mustDispose = false;
            try {
                this.Reference = (CalteVik.IHotSpotObject*)0;
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Same rule as the other wrappers: IntPtr.Zero gives a null Reference, and base disposal
        /// runs only if the assignment throws.
        /// </summary>
        public unsafe CIHotSpotObject(IntPtr Arg) {
            bool mustDispose = false;
            try { 
                // ToPointer yields the raw address held in Arg; the cast only reinterprets it, and
                // nothing checks that it points to a hot spot object.
                this.Reference = (CalteVik.IHotSpotObject*)Arg.ToPointer();
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Keeps Arg itself rather than a copy of the native object, so later calls go to whatever
        /// lives at that address when they run.
        /// </summary>
        public unsafe CIHotSpotObject(CalteVik.IHotSpotObject* Arg) {
            bool mustDispose = false;
            try { 
                this.Reference = Arg;
                mustDispose = true;
            }
            finally { 
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Replaces the pointer only; nothing held before is released.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IHotSpotObject* Arg) { this.Reference = Arg; }


        // IFBaseObject IFContextGroup IFDisplayObject 
        private List<String> BaseObject0_Signature() { return new List< String >(); }

        private List<String> ContextGroup1_Signature() { return new List< String >(); }

        private List<String> DisplayObject2_Signature() { return new List< String >(); }

        // Own methods 
        private List<String> AddSubElement3_Signature() { 
            // One entry because AddSubElement passes one argument, the id string, which the
            // signature names as char* on the native side.
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> RemoveSubElements4_Signature() { return new List< String >(); }

        /// <summary>
        /// This overload adds an int after the vector, and GetSubElementList6 is the same call
        /// without it. The numeric suffix keeps the two overloads apart.
        /// </summary>
        private List<String> GetSubElementList5_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            arguments.Add("int");
            return arguments; 
        }

        /// <summary>
        /// Used by the one-argument GetSubElementList; the overload that also takes iHitId uses
        /// GetSubElementList5_Signature instead.
        /// </summary>
        private List<String> GetSubElementList6_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        /// <summary>
        /// The unsigned int comes before the char*, and SetRangeData10 uses the same order.
        /// </summary>
        private List<String> SetMeasData7_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("unsigned int");
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> RemoveMeasData8_Signature() { return new List< String >(); }

        private List<String> GetMeasDataList9_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        private List<String> SetRangeData10_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("unsigned int");
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> RemoveRangeData11_Signature() { return new List< String >(); }

        private List<String> GetRangeDataList12_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // GetCurrentMethod gives CallNative the MethodInfo of this method alongside the
            // explicit name and signature. The result is cast straight to the smart pointer
            // wrapper type, so a non-null value of another type would throw InvalidCastException.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        public virtual unsafe bool AddSubElement(string pSubElementId)
        {
            // The string goes into the array unchanged, and the char* signature entry describes
            // it. The bool result is unboxed, so a null or non-bool return would throw.
            object[] __Args = new object[] { pSubElementId };
            object __RetVal = CallNative(Reference, "AddSubElement", AddSubElement3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void RemoveSubElements()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "RemoveSubElements", RemoveSubElements4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// subElementVector sits in slot 0 and is read back after the call. The caller therefore
        /// ends up with whatever list CallNative leaves in that slot, whether that is the one
        /// passed in or another.
        /// </summary>
        public virtual unsafe void GetSubElementList(ref System.Collections.Generic.List<string> subElementVector)
        {
            object[] __Args = new object[] { subElementVector };
            CallNative(Reference, "GetSubElementList", GetSubElementList6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            subElementVector = (System.Collections.Generic.List<string>)__Args[0];
        }

        /// <summary>
        /// Same read-back as the one-argument overload. iHitId goes in slot 1 and is never copied
        /// back, since it is passed by value.
        /// </summary>
        public virtual unsafe void GetSubElementList(ref System.Collections.Generic.List<string> subElementVector, int iHitId)
        {
            object[] __Args = new object[] { subElementVector, iHitId };
            CallNative(Reference, "GetSubElementList", GetSubElementList5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            subElementVector = (System.Collections.Generic.List<string>)__Args[0];
        }

        /// <summary>
        /// The array order matches SetMeasData7_Signature: uIndex first as unsigned int, then the
        /// id as char*. Swapping them would pair each value with the wrong native type.
        /// </summary>
        public virtual unsafe bool SetMeasData(uint uIndex, string pMeasDataId)
        {
            object[] __Args = new object[] { uIndex, pMeasDataId };
            object __RetVal = CallNative(Reference, "SetMeasData", SetMeasData7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void RemoveMeasData()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "RemoveMeasData", RemoveMeasData8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetMeasDataList(ref System.Collections.Generic.List<string> measDataVector)
        {
            object[] __Args = new object[] { measDataVector };
            CallNative(Reference, "GetMeasDataList", GetMeasDataList9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            measDataVector = (System.Collections.Generic.List<string>)__Args[0];
        }

        /// <summary>
        /// Same array layout as SetMeasData; only the native method name and the signature method
        /// differ, and the parameter keeps the name pMeasDataId.
        /// </summary>
        public virtual unsafe bool SetRangeData(uint uIndex, string pMeasDataId)
        {
            object[] __Args = new object[] { uIndex, pMeasDataId };
            object __RetVal = CallNative(Reference, "SetRangeData", SetRangeData10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void RemoveRangeData()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "RemoveRangeData", RemoveRangeData11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Range ids come back through slot 0 exactly as GetMeasDataList returns measurement ids;
        /// the parameter here is likewise named measDataVector.
        /// </summary>
        public virtual unsafe void GetRangeDataList(ref System.Collections.Generic.List<string> measDataVector)
        {
            object[] __Args = new object[] { measDataVector };
            CallNative(Reference, "GetRangeDataList", GetRangeDataList12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            measDataVector = (System.Collections.Generic.List<string>)__Args[0];
        }
    } // public class CIHotSpotObject
} // namespace DordeNia
