/*
 * Wraps a native CalteVik IBaseObject, and a native smart pointer to one, in managed classes.
 * CIBaseObject keeps the raw object pointer and forwards each interface method to CallNative. It
 * passes the pointer, the native method name, a list of native parameter type spellings, the
 * current MethodInfo and the managed and native return types, then casts the boxed result.
 * CSmartPtr_CBaseObject_IBaseObject keeps its own copy of the native smart pointer block in
 * unmanaged memory, puts the object pointer from that block into the base field, and registers the
 * block with SetSPBase. ReleaseSmartPtr undoes this, and ReleaseUnmanaged runs it before the base
 * cleanup.
 */
using System;
using System.Collections.Generic;
using System.Security;
namespace DordeNia
{
    /// <summary>
    /// Holds one native IBaseObject pointer in Reference, which may be null; nothing in this class
    /// checks it before passing it to CallNative.
    /// </summary>
    public unsafe class CIBaseObject : CWrapperHelper, IBaseObject
    {
        public global::CalteVik.IBaseObject* Reference;
        public CIBaseObject()
        {
            // The flag turns true only after the assignment finishes. If anything throws before
            // that, the finally block disposes the partly built wrapper and the exception still
            // propagates.
            bool Disposing = false;

            try
            {
                Reference = null;
                Disposing = true;
            }
            finally
            {
                if (!Disposing)
                    Dispose(true);
            }
        }
        /// <summary>
        /// Arg is read as the address of a native IBaseObject; IntPtr.Zero yields a null Reference.
        /// </summary>
        public CIBaseObject(IntPtr Arg)
        {
            bool Disposing = false;

            try
            {
                Reference = (global::CalteVik.IBaseObject*)Arg.ToPointer();
                Disposing = true;
            }
            finally
            {
                if (!Disposing)
                    Dispose(true);
            }
        }
        /// <summary>
        /// Stores the pointer as given, with the same dispose-on-failure guard as the other
        /// constructors.
        /// </summary>
        public CIBaseObject(global::CalteVik.IBaseObject* Arg)
        {
            bool Disposing = false;

            try
            {
                Reference = Arg;
                Disposing = true;
            }
            finally
            {
                if (!Disposing)
                    Dispose(true);
            }
        }
        /// <summary>
        /// Replaces the pointer without releasing or checking the old one, so every later call goes
        /// to the new object.
        /// </summary>
        public void SetIFReference(global::CalteVik.IBaseObject* Arg)
        {
            Reference = Arg;
        }
        /// <summary>
        /// Each *_Signature method builds a fresh list holding one C++ type spelling per parameter
        /// of the matching wrapper, in parameter order. An empty list means no parameters. Because
        /// the list is new on every call, a change to one call's list cannot reach another call.
        /// </summary>
        List<string> GetId0_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> GetClass1_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> SetRefTemplate2_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> GetRefTemplate3_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> AddFixedProperty4_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> RemoveFixedProperty5_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> IsFixedProperty6_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> SetFixedProperties7_Signature()
        {
            List<string> __Signature = new List<string>();
            // SetFixedProperties passes its List<string> in this single slot; GetFixedProperties
            // below does the same.
            __Signature.Add("std::vector<char const *,std::allocator<char const *> >");
            return __Signature;
        }
        List<string> GetFixedProperties8_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::vector<char const *,std::allocator<char const *> >");
            return __Signature;
        }
        List<string> SetBaseObjectFlags9_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IBaseObject::BaseObjectFlags");
            return __Signature;
        }
        List<string> GetBaseObjectFlags10_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> UpdateFromTemplate11_Signature()
        {
            List<string> __Signature = new List<string>();
            // Two entries, in order: pTemplate, passed as a smart pointer by value, then
            // bOnlyFixedValues.
            __Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
            __Signature.Add("bool");
            return __Signature;
        }
        List<string> CloneObject12_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::IBaseObject::BaseCloneOptions");
            return __Signature;
        }

        public virtual unsafe string GetId()
        {
            object[] __Args = new object[] { };
            // The native return spelling char* is given beside typeof(string). The cast then turns
            // a null result into null and throws for a result of any other type.
            object __RetVal = CallNative(Reference, "GetId", GetId0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe string GetClass()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetClass", GetClass1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetRefTemplate(string pRefTemplate)
        {
            object[] __Args = new object[] { pRefTemplate };
            object __RetVal = CallNative(Reference, "SetRefTemplate", SetRefTemplate2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing to bool throws if CallNative returns null or a value of another type. The
            // same holds for every bool and BaseObjectFlags wrapper here.
            return (bool)__RetVal;
        }

        public virtual unsafe string GetRefTemplate()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRefTemplate", GetRefTemplate3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void AddFixedProperty(string pPropertyName)
        {
            object[] __Args = new object[] { pPropertyName };
            // Passes typeof(void) and "void" and ignores whatever CallNative returns.
            CallNative(Reference, "AddFixedProperty", AddFixedProperty4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool RemoveFixedProperty(string pPropertyName)
        {
            object[] __Args = new object[] { pPropertyName };
            object __RetVal = CallNative(Reference, "RemoveFixedProperty", RemoveFixedProperty5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool IsFixedProperty(string pPropertyName)
        {
            object[] __Args = new object[] { pPropertyName };
            object __RetVal = CallNative(Reference, "IsFixedProperty", IsFixedProperty6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetFixedProperties(ref List<string> vFixedProperties)
        {
            object[] __Args = new object[] { vFixedProperties };
            object __RetVal = CallNative(Reference, "SetFixedProperties", SetFixedProperties7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The list is read back from the argument array after the call. If CallNative put a
            // different list into slot 0, the caller's variable now refers to that list; otherwise
            // the caller keeps the same one.
            vFixedProperties = (List<string>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetFixedProperties(ref List<string> vFixedProperties)
        {
            object[] __Args = new object[] { vFixedProperties };
            object __RetVal = CallNative(Reference, "GetFixedProperties", GetFixedProperties8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Same read-back as SetFixedProperties, so the caller sees whatever list slot 0 holds
            // after the call.
            vFixedProperties = (List<string>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetBaseObjectFlags(BaseObjectFlags eBaseObjectFlags)
        {
            object[] __Args = new object[] { eBaseObjectFlags };
            object __RetVal = CallNative(Reference, "SetBaseObjectFlags", SetBaseObjectFlags9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe BaseObjectFlags GetBaseObjectFlags()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBaseObjectFlags", GetBaseObjectFlags10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(BaseObjectFlags), "CalteVik::IBaseObject::BaseObjectFlags", __Args);
            return (BaseObjectFlags)__RetVal;
        }

        public virtual unsafe bool UpdateFromTemplate(CSmartPtr_CBaseObject_IBaseObject pTemplate, bool bOnlyFixedValues)
        {
            // pTemplate is boxed as the managed wrapper; turning it into the native smart pointer
            // named in the signature is left to CallNative.
            object[] __Args = new object[] { pTemplate, bOnlyFixedValues };
            object __RetVal = CallNative(Reference, "UpdateFromTemplate", UpdateFromTemplate11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool CloneObject(string cNewId, BaseCloneOptions cloneOptions)
        {
            object[] __Args = new object[] { cNewId, cloneOptions };
            object __RetVal = CallNative(Reference, "CloneObject", CloneObject12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }
    }
    /// <summary>
    /// Derives from CIBaseObject, so the inherited interface methods run on base.Reference, the
    /// object pointer. The Reference field declared here hides the base one and points at this
    /// wrapper's own copy of the native smart pointer block.
    /// </summary>
    public unsafe class CSmartPtr_CBaseObject_IBaseObject : CIBaseObject
    {
        /// <summary>
        /// Non-null only while this wrapper owns an AllocHGlobal block; ReleaseSmartPtr frees the
        /// block and resets this field to null.
        /// </summary>
        public global::CalteVik.SmartPtr_CBaseObject_IBaseObject* Reference;
        /// <summary>
        /// Signatures 0 and 1 are the lists that the Find and Create constructors below pass to
        /// CallNative.
        /// </summary>
        List<string> CSmartPtr_CBaseObject_IBaseObject0_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        List<string> CSmartPtr_CBaseObject_IBaseObject1_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        List<string> CSmartPtr_CBaseObject_IBaseObject2_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::CPtr*");
            return __Signature;
        }
        List<string> CSmartPtr_CBaseObject_IBaseObject3_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
            return __Signature;
        }
        List<string> CSmartPtr_CBaseObject_IBaseObject4_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> Create5_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        List<string> Find6_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        List<string> operator__ref7_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CBaseObject_IBaseObject()
        {
            // The base parameterless constructor has already set the object pointer to null, so
            // both pointers start empty.
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CBaseObject_IBaseObject(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CBaseObject_IBaseObject(CSmartPtr_CBaseObject_IBaseObject Arg)
        {
            // Passes the address of Arg's own block, so this wrapper gets a separate copy, and
            // freeing Arg's block later leaves this one intact. A null Arg, or one whose block
            // pointer is null, gives an empty smart pointer.
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CBaseObject_IBaseObject(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            // CallNative gets a null object pointer because Find is called with no instance. The
            // wrapper it returns is then moved into this one by TakeSmartPtr, and a null result
            // leaves this one empty.
            TakeSmartPtr((CSmartPtr_CBaseObject_IBaseObject)CallNative(null, "Find", CSmartPtr_CBaseObject_IBaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CBaseObject_IBaseObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            // Same path as the Find constructor, using Create's three arguments and signature 1.
            TakeSmartPtr((CSmartPtr_CBaseObject_IBaseObject)CallNative(null, "Create", CSmartPtr_CBaseObject_IBaseObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args));
        }

        /// <summary>
        /// Both factories only forward to the matching constructors, so their results follow the
        /// same rules.
        /// </summary>
        public static CSmartPtr_CBaseObject_IBaseObject Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CBaseObject_IBaseObject(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CBaseObject_IBaseObject Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CBaseObject_IBaseObject(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IBaseObject op_MemberSelection()
        {
            // base.Reference names the CIBaseObject field, which the field here hides. The cast
            // throws if ConvertReturn hands back a non-null object that is not a CIBaseObject.
            return (CIBaseObject)ConvertReturn(typeof(CIBaseObject), "CalteVik::IBaseObject*", new System.IntPtr(base.Reference));
        }

        /// <summary>
        /// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
        /// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
        /// </summary>
        private unsafe void AttachSmartPtr(System.IntPtr Arg)
        {
            // Frees any block held from an earlier attach first, so attaching again does not leak
            // it; on IntPtr.Zero both pointers end up null.
            ReleaseSmartPtr();
            if (Arg == System.IntPtr.Zero)
            {
                base.Reference = null;
                return;
            }
            // Only sizeof(CSmartPtrBase) bytes are copied, so the block at Arg must begin with
            // that layout. MemoryCopy copies raw bytes and runs no native code.
            int Size = sizeof(global::CalteVik.CSmartPtrBase);
            System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
            System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
            Reference = (global::CalteVik.SmartPtr_CBaseObject_IBaseObject*)Copy.ToPointer();
            // The object pointer is read from the copy, not from Arg, so later changes to the
            // source smart pointer do not reach this wrapper.
            base.Reference = (global::CalteVik.IBaseObject*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CBaseObject_IBaseObject Other)
        {
            // Drops this wrapper's current block before taking the other's, so the old block is
            // not leaked.
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            // The cast selects the base field, the object pointer, rather than Other's hidden
            // smart pointer field.
            base.Reference = ((CIBaseObject)Other).Reference;
            // Clearing Other's field moves ownership. When Other is later released, its
            // ReleaseSmartPtr finds null and frees nothing, so only this wrapper frees the block.
            // Example: Other holds block X; afterwards this.Reference is X and Other.Reference is
            // null.
            Other.Reference = null;
            Other.SetSPBase(null);
            SetSPBase(Reference);
        }

        private unsafe void ReleaseSmartPtr()
        {
            if (Reference != null)
            {
                // SetSPBase is cleared before the free so it is not left holding freed memory.
                // Setting Reference to null afterwards makes a second call do nothing.
                SetSPBase(null);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
                Reference = null;
            }
        }

        /// <summary>
        /// Frees this class's block first, then lets the base class run its own cleanup.
        /// </summary>
        protected override unsafe void ReleaseUnmanaged()
        {
            ReleaseSmartPtr();
            base.ReleaseUnmanaged();
        }
    }
}
