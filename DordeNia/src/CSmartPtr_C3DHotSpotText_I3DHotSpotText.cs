namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D hot-spot text. Each private method lists one native
    /// overload's parameter types, in order.
    /// </summary>
    public class CSmartPtr_C3DHotSpotText_I3DHotSpotText : CI3DHotSpotText
    {
        /// <summary>
        /// Holds a native address the garbage collector does not track or free.
        /// </summary>
        public unsafe CalteVik.eb* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText0_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText1_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText2_Signature()
        {
            List<string> ret = new List<string>();
            // A raw base pointer overload, distinct from the typed smart-pointer copy form of
            // constructor #3.
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText3_Signature()
        {
            List<string> ret = new List<string>();
            // The template string must match the native type name character for character.
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DHotSpotText,CalteVik::I3DHotSpotText>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText4_Signature()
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
        public unsafe CSmartPtr_C3DHotSpotText_I3DHotSpotText()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotText_I3DHotSpotText(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_C3DHotSpotText_I3DHotSpotText(CSmartPtr_C3DHotSpotText_I3DHotSpotText Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotText_I3DHotSpotText(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DHotSpotText_I3DHotSpotText)CallNative(null, "Find", CSmartPtr_C3DHotSpotText_I3DHotSpotText0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotText_I3DHotSpotText), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotText,CalteVik::I3DHotSpotText>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_C3DHotSpotText_I3DHotSpotText(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DHotSpotText_I3DHotSpotText)CallNative(null, "Create", CSmartPtr_C3DHotSpotText_I3DHotSpotText1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotText_I3DHotSpotText), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotText,CalteVik::I3DHotSpotText>", __Args));
        }

        public static CSmartPtr_C3DHotSpotText_I3DHotSpotText Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DHotSpotText_I3DHotSpotText(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_C3DHotSpotText_I3DHotSpotText Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DHotSpotText_I3DHotSpotText(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe I3DHotSpotText op_MemberSelection()
        {
            return (CI3DHotSpotText)ConvertReturn(typeof(CI3DHotSpotText), "CalteVik::I3DHotSpotText*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.eb*)Copy.ToPointer();
            base.Reference = (global::CalteVik.I3DHotSpotText*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_C3DHotSpotText_I3DHotSpotText Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CI3DHotSpotText)Other).Reference;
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
