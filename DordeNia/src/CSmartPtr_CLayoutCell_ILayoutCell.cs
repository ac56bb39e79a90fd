using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for CSmartPtr template unit and objects.
    /// </summary>
    public class CSmartPtr_CLayoutCell_ILayoutCell : CILayoutCell
    {

        /// <summary>
        /// This field is declared without new. If the base class also has a field named Reference,
        /// this one hides it, and code typed as the base reads the other field. No constructor is
        /// declared here, so this field starts null.
        /// </summary>
        unsafe public CalteVik.cw* Reference;
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Create5 lists the same three types as list 1, and Find6 lists the same two as list 0.
        /// </summary>
        private List<string> CSmartPtr_CLayoutCell_ILayoutCell0_Signature()
        {
            return new List<string>() {
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> CSmartPtr_CLayoutCell_ILayoutCell1_Signature()
        {
            return new List<string>() {
                    "char*",
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> CSmartPtr_CLayoutCell_ILayoutCell2_Signature()
        {
            return new List<string>() {
                    "CalteVik::CPtr*"
                };
        }

        private List<string> CSmartPtr_CLayoutCell_ILayoutCell3_Signature()
        {
            return new List<string>() {
                    "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>"
                };
        }

        private List<string> CSmartPtr_CLayoutCell_ILayoutCell4_Signature()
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
        public unsafe CSmartPtr_CLayoutCell_ILayoutCell()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CLayoutCell_ILayoutCell(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CLayoutCell_ILayoutCell(CSmartPtr_CLayoutCell_ILayoutCell Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CLayoutCell_ILayoutCell(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CLayoutCell_ILayoutCell)CallNative(null, "Find", CSmartPtr_CLayoutCell_ILayoutCell0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CLayoutCell_ILayoutCell(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CLayoutCell_ILayoutCell)CallNative(null, "Create", CSmartPtr_CLayoutCell_ILayoutCell1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args));
        }

        public static CSmartPtr_CLayoutCell_ILayoutCell Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CLayoutCell_ILayoutCell(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CLayoutCell_ILayoutCell Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CLayoutCell_ILayoutCell(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe ILayoutCell op_MemberSelection()
        {
            return (CILayoutCell)ConvertReturn(typeof(CILayoutCell), "CalteVik::ILayoutCell*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.cw*)Copy.ToPointer();
            base.Reference = (global::CalteVik.ILayoutCell*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CLayoutCell_ILayoutCell Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CILayoutCell)Other).Reference;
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
