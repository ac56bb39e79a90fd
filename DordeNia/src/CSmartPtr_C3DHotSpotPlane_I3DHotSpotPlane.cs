namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D hot-spot plane. The private methods record native
    /// parameter types per overload, in call order.
    /// </summary>
    public class CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane : CI3DHotSpotPlane
    {
        /// <summary>
        /// Points into native memory; the garbage collector neither moves nor frees it.
        /// </summary>
        public unsafe CalteVik.ea* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane0_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane1_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            // The second char* is what separates this overload from constructor #0, which takes
            // one string before the display.
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane2_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane3_Signature()
        {
            List<string> ret = new List<string>();
            // Must match the native template name exactly, including spacing and namespaces.
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DHotSpotPlane,CalteVik::I3DHotSpotPlane>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane4_Signature()
        {
            // An empty list corresponds to the parameterless native constructor.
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
            // Dereferencing takes no arguments, so nothing is listed.
            return new List<string>();
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane(CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane)CallNative(null, "Find", CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotPlane,CalteVik::I3DHotSpotPlane>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane)CallNative(null, "Create", CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotPlane,CalteVik::I3DHotSpotPlane>", __Args));
        }

        public static CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe I3DHotSpotPlane op_MemberSelection()
        {
            return (CI3DHotSpotPlane)ConvertReturn(typeof(CI3DHotSpotPlane), "CalteVik::I3DHotSpotPlane*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.ea*)Copy.ToPointer();
            base.Reference = (global::CalteVik.I3DHotSpotPlane*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CI3DHotSpotPlane)Other).Reference;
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
