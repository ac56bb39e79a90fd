namespace DordeNia {
using System.Collections.Generic;
using System.Windows.Forms;
using CalteVik;
    /// <summary>
    /// Derives from CI3DSurface but declares its own Reference field, which hides any base field of
    /// the same name. Each field can hold a different pointer.
    /// </summary>
    public class CSmartPtr_C3DSurface_I3DSurface : CI3DSurface {
        public unsafe CalteVik.I3DSurface* Reference;
        /// <summary>
        /// Overloads 0 to 4 mirror the native smart-pointer constructors: name and display, two
        /// names and display, raw CPtr, copy, and default.
        /// </summary>
        List<string> CSmartPtr_C3DSurface_I3DSurface0_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            ParameterTypes.Add("CalteVik::CChartDisplay*");
            return ParameterTypes;
        }
        List<string> CSmartPtr_C3DSurface_I3DSurface1_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            ParameterTypes.Add("char*");
            ParameterTypes.Add("CalteVik::CChartDisplay*");
            return ParameterTypes;
        }
        List<string> CSmartPtr_C3DSurface_I3DSurface2_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::CPtr*");
            return ParameterTypes;
        }
        List<string> CSmartPtr_C3DSurface_I3DSurface3_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::CSmartPtr<CalteVik::C3DSurface,CalteVik::I3DSurface>");
            return ParameterTypes;
        }
        /// <summary>
        /// An empty list stands for a call with no parameters, not an unknown signature.
        /// </summary>
        List<string> CSmartPtr_C3DSurface_I3DSurface4_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> Create5_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            ParameterTypes.Add("char*");
            ParameterTypes.Add("CalteVik::CChartDisplay*");
            return ParameterTypes;
        }
        List<string> Find6_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            ParameterTypes.Add("CalteVik::CChartDisplay*");
            return ParameterTypes;
        }
        /// <summary>
        /// Describes the native dereference operator, which takes no arguments.
        /// </summary>
        List<string> operator__ref7_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_C3DSurface_I3DSurface()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_C3DSurface_I3DSurface(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_C3DSurface_I3DSurface(CSmartPtr_C3DSurface_I3DSurface Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_C3DSurface_I3DSurface(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DSurface_I3DSurface)CallNative(null, "Find", CSmartPtr_C3DSurface_I3DSurface0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DSurface_I3DSurface), "CalteVik::CSmartPtr<CalteVik::C3DSurface,CalteVik::I3DSurface>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_C3DSurface_I3DSurface(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DSurface_I3DSurface)CallNative(null, "Create", CSmartPtr_C3DSurface_I3DSurface1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DSurface_I3DSurface), "CalteVik::CSmartPtr<CalteVik::C3DSurface,CalteVik::I3DSurface>", __Args));
        }

        public static CSmartPtr_C3DSurface_I3DSurface Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DSurface_I3DSurface(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_C3DSurface_I3DSurface Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DSurface_I3DSurface(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe I3DSurface op_MemberSelection()
        {
            return (CI3DSurface)ConvertReturn(typeof(CI3DSurface), "CalteVik::I3DSurface*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.I3DSurface*)Copy.ToPointer();
            base.Reference = (global::CalteVik.I3DSurface*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_C3DSurface_I3DSurface Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CI3DSurface)Other).Reference;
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
