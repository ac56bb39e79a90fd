using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for CSmartPtr template unit and objects.
    /// </summary>
    public class CSmartPtr_CMarkerExt_IMarkerExt : CIMarkerExt
    {

        /// <summary>
        /// This hides CIMarkerExt.Reference, which has a different pointer type, so code holding
        /// this object as CIMarkerExt reads that field. No constructor is declared here, so the
        /// base constructor nulls that field, and this one also starts null.
        /// </summary>
        unsafe public CalteVik.cx* Reference;
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Create5 lists the same three types as list 1, and Find6 lists the same two as list 0.
        /// </summary>
        private List<string> CSmartPtr_CMarkerExt_IMarkerExt0_Signature()
        {
            return new List<string>() {
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> CSmartPtr_CMarkerExt_IMarkerExt1_Signature()
        {
            return new List<string>() {
                    "char*",
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> CSmartPtr_CMarkerExt_IMarkerExt2_Signature()
        {
            return new List<string>() {
                    "CalteVik::CPtr*"
                };
        }

        private List<string> CSmartPtr_CMarkerExt_IMarkerExt3_Signature()
        {
            return new List<string>() {
                    "CalteVik::CSmartPtr<CalteVik::CMarkerExt,CalteVik::IMarkerExt>"
                };
        }

        private List<string> CSmartPtr_CMarkerExt_IMarkerExt4_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> Create5_Signature()
        {
            return new List<string>() {
                    "char*",
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> Find6_Signature()
        {
            return new List<string>() {
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> operator__ref7_Signature()
        {
            return new List<string>() {

                };
        }

        #endregion

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CMarkerExt_IMarkerExt()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CMarkerExt_IMarkerExt(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CMarkerExt_IMarkerExt(CSmartPtr_CMarkerExt_IMarkerExt Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CMarkerExt_IMarkerExt(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CMarkerExt_IMarkerExt)CallNative(null, "Find", CSmartPtr_CMarkerExt_IMarkerExt0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CMarkerExt_IMarkerExt), "CalteVik::CSmartPtr<CalteVik::CMarkerExt,CalteVik::IMarkerExt>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CMarkerExt_IMarkerExt(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CMarkerExt_IMarkerExt)CallNative(null, "Create", CSmartPtr_CMarkerExt_IMarkerExt1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CMarkerExt_IMarkerExt), "CalteVik::CSmartPtr<CalteVik::CMarkerExt,CalteVik::IMarkerExt>", __Args));
        }

        public static CSmartPtr_CMarkerExt_IMarkerExt Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CMarkerExt_IMarkerExt(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CMarkerExt_IMarkerExt Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CMarkerExt_IMarkerExt(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IMarkerExt op_MemberSelection()
        {
            return (CIMarkerExt)ConvertReturn(typeof(CIMarkerExt), "CalteVik::IMarkerExt*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.cx*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IMarkerExt*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CMarkerExt_IMarkerExt Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIMarkerExt)Other).Reference;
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
