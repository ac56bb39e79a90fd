namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D hot-spot line. Each private method gives the
    /// parameter types of one native overload, in order.
    /// </summary>
    public class CSmartPtr_C3DHotSpotLine_I3DHotSpotLine : CI3DHotSpotLine
    {
        /// <summary>
        /// Holds a raw native address that the garbage collector never tracks or frees.
        /// </summary>
        public unsafe CalteVik.dz* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine0_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine1_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            // Constructor #1 and Create share this three-entry shape, char*, char*, display
            // pointer; keep both in step if the native signature changes.
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine2_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine3_Signature()
        {
            List<string> ret = new List<string>();
            // Copy constructor form: the type string must equal the native template name character
            // for character.
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DHotSpotLine,CalteVik::I3DHotSpotLine>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine4_Signature()
        {
            // An empty list marks the parameterless native constructor.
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
            // Dereferencing has no parameters, hence the empty list.
            return new List<string>();
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotLine_I3DHotSpotLine()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotLine_I3DHotSpotLine(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_C3DHotSpotLine_I3DHotSpotLine(CSmartPtr_C3DHotSpotLine_I3DHotSpotLine Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotLine_I3DHotSpotLine(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DHotSpotLine_I3DHotSpotLine)CallNative(null, "Find", CSmartPtr_C3DHotSpotLine_I3DHotSpotLine0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotLine_I3DHotSpotLine), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotLine,CalteVik::I3DHotSpotLine>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotLine_I3DHotSpotLine(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DHotSpotLine_I3DHotSpotLine)CallNative(null, "Create", CSmartPtr_C3DHotSpotLine_I3DHotSpotLine1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotLine_I3DHotSpotLine), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotLine,CalteVik::I3DHotSpotLine>", __Args));
        }

        public static CSmartPtr_C3DHotSpotLine_I3DHotSpotLine Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DHotSpotLine_I3DHotSpotLine(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_C3DHotSpotLine_I3DHotSpotLine Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DHotSpotLine_I3DHotSpotLine(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe I3DHotSpotLine op_MemberSelection()
        {
            return (CI3DHotSpotLine)ConvertReturn(typeof(CI3DHotSpotLine), "CalteVik::I3DHotSpotLine*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.dz*)Copy.ToPointer();
            base.Reference = (global::CalteVik.I3DHotSpotLine*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_C3DHotSpotLine_I3DHotSpotLine Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CI3DHotSpotLine)Other).Reference;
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
