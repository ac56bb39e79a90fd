using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Declares no constructor, so construction goes through the base parameterless one, which
    /// leaves the base Reference null. The Reference below hides that base field: code that holds
    /// this object as CI3DCoordinateSystem reads the base pointer, and this class never sets it.
    /// </summary>
    public class CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem : CI3DCoordinateSystem
    {
        // the unmanaged reference pointer for this wrapper object
        public unsafe CalteVik.CSmartPtr<CalteVik.C3DCoordinateSystem,CalteVik.I3DCoordinateSystem>* Reference;
        /// <summary>
        /// Constructor lists 0 to 4 are: one char* with a CChartDisplay*; two char* with a
        /// CChartDisplay*; a CPtr*; the same smart pointer type; and none.
        /// </summary>
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem0_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem1_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystem,CalteVik::I3DCoordinateSystem>");
            return ret;
        }
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem4_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        /// <summary>
        /// Create5 takes the same list as constructor 1, and Find6 takes the same list as
        /// constructor 0.
        /// </summary>
        private System.Collections.Generic.List<string> Create5_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        private System.Collections.Generic.List<string> Find6_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        private System.Collections.Generic.List<string> operator__ref7_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem(CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem)CallNative(null, "Find", CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystem,CalteVik::I3DCoordinateSystem>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem)CallNative(null, "Create", CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystem,CalteVik::I3DCoordinateSystem>", __Args));
        }

        public static CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe I3DCoordinateSystem op_MemberSelection()
        {
            return (CI3DCoordinateSystem)ConvertReturn(typeof(CI3DCoordinateSystem), "CalteVik::I3DCoordinateSystem*", new System.IntPtr(base.Reference));
        }

        /// <summary>
        /// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
        /// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
        /// </summary>
        private unsafe void AttachSmartPtr(System.IntPtr Arg)
        {
            ReleaseSmartPtr();
            if (Arg == System.IntPtr.Zero)
            {
                base.Reference = null;
                return;
            }
            int Size = sizeof(global::CalteVik.CSmartPtrBase);
            System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
            System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
            Reference = (CalteVik.CSmartPtr<CalteVik.C3DCoordinateSystem,CalteVik.I3DCoordinateSystem>*)Copy.ToPointer();
            base.Reference = (global::CalteVik.I3DCoordinateSystem*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CI3DCoordinateSystem)Other).Reference;
            Other.Reference = null;
            Other.SetSPBase(null);
            SetSPBase(Reference);
        }

        private unsafe void ReleaseSmartPtr()
        {
            if (Reference != null)
            {
                SetSPBase(null);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
                Reference = null;
            }
        }

        protected override unsafe void ReleaseUnmanaged()
        {
            ReleaseSmartPtr();
            base.ReleaseUnmanaged();
        }
    }
}
