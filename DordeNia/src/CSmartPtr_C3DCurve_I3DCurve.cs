namespace DordeNia
{
    using CalteVik;
    
    
    /// <summary>
    /// Managed side of the native CSmartPtr&lt;C3DCurve,I3DCurve&gt;. Its _Signature methods list
    /// the native parameter types of the constructors (indices 0 to 4) and of its other members.
    /// </summary>
    public class CSmartPtr_C3DCurve_I3DCurve : CI3DCurve
    {
        
        public unsafe CalteVik.ec* Reference;
        
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve0_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve1_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve3_Signature()
        {
            // Takes another CSmartPtr with the same template arguments.
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DCurve,CalteVik::I3DCurve>");
            return ret;
        }
        
        /// <summary>
        /// The constructor with no arguments.
        /// </summary>
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve4_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// Has the same parameter list as constructor 1, just as Find6 matches constructor 0.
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
            return new System.Collections.Generic.List<string>();
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_C3DCurve_I3DCurve()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_C3DCurve_I3DCurve(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_C3DCurve_I3DCurve(CSmartPtr_C3DCurve_I3DCurve Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_C3DCurve_I3DCurve(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DCurve_I3DCurve)CallNative(null, "Find", CSmartPtr_C3DCurve_I3DCurve0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCurve_I3DCurve), "CalteVik::CSmartPtr<CalteVik::C3DCurve,CalteVik::I3DCurve>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_C3DCurve_I3DCurve(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DCurve_I3DCurve)CallNative(null, "Create", CSmartPtr_C3DCurve_I3DCurve1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCurve_I3DCurve), "CalteVik::CSmartPtr<CalteVik::C3DCurve,CalteVik::I3DCurve>", __Args));
        }

        public static CSmartPtr_C3DCurve_I3DCurve Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DCurve_I3DCurve(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_C3DCurve_I3DCurve Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DCurve_I3DCurve(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe I3DCurve op_MemberSelection()
        {
            return (CI3DCurve)ConvertReturn(typeof(CI3DCurve), "CalteVik::I3DCurve*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.ec*)Copy.ToPointer();
            base.Reference = (global::CalteVik.I3DCurve*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_C3DCurve_I3DCurve Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CI3DCurve)Other).Reference;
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
