namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D marker extension. Each private method returns the
    /// native parameter types of one mirrored constructor or method, in call order.
    /// </summary>
    public class CSmartPtr_C3DMarkerExt_I3DMarkerExt : CI3DMarkerExt
    {
        /// <summary>
        /// Points at native memory, not a managed object, so the garbage collector neither moves
        /// nor frees what it points to.
        /// </summary>
        public unsafe CalteVik.dv* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt0_Signature()
        {
            List<string> ret = new List<string>();
            // The one-string overload takes a single char* before the display, while constructor
            // #1 takes two, so the count and order here must match the native overload.
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt1_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt2_Signature()
        {
            List<string> ret = new List<string>();
            // Takes a raw base pointer rather than the typed smart pointer of constructor #3.
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt3_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DMarkerExt,CalteVik::I3DMarkerExt>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt4_Signature()
        {
            // An empty list stands for the parameterless native constructor.
            return new List<string>();
        }
        //Method #5
        private List<string> Create5_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }

        //Method #6
        private List<string> Find6_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }

        //Method #7
        private List<string> operator__ref7_Signature()
        {
            // Dereferencing takes no arguments, hence the empty list.
            return new List<string>();
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_C3DMarkerExt_I3DMarkerExt()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_C3DMarkerExt_I3DMarkerExt(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_C3DMarkerExt_I3DMarkerExt(CSmartPtr_C3DMarkerExt_I3DMarkerExt Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_C3DMarkerExt_I3DMarkerExt(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DMarkerExt_I3DMarkerExt)CallNative(null, "Find", CSmartPtr_C3DMarkerExt_I3DMarkerExt0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DMarkerExt_I3DMarkerExt), "CalteVik::CSmartPtr<CalteVik::C3DMarkerExt,CalteVik::I3DMarkerExt>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_C3DMarkerExt_I3DMarkerExt(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DMarkerExt_I3DMarkerExt)CallNative(null, "Create", CSmartPtr_C3DMarkerExt_I3DMarkerExt1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DMarkerExt_I3DMarkerExt), "CalteVik::CSmartPtr<CalteVik::C3DMarkerExt,CalteVik::I3DMarkerExt>", __Args));
        }

        public static CSmartPtr_C3DMarkerExt_I3DMarkerExt Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DMarkerExt_I3DMarkerExt(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_C3DMarkerExt_I3DMarkerExt Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DMarkerExt_I3DMarkerExt(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe I3DMarkerExt op_MemberSelection()
        {
            return (CI3DMarkerExt)ConvertReturn(typeof(CI3DMarkerExt), "CalteVik::I3DMarkerExt*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.dv*)Copy.ToPointer();
            base.Reference = (global::CalteVik.I3DMarkerExt*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_C3DMarkerExt_I3DMarkerExt Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CI3DMarkerExt)Other).Reference;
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
