using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native style resource table smart pointer. The private methods list native parameter
    /// types, in declared order, so a managed call can be matched to one native overload.
    /// </summary>
    public class CSmartPtr_CStyleResourceTable_IStyleResourceTable : CIStyleResourceTable
    {
        /// <summary>
        /// Pointer to the native object. The unsafe modifier means code using it must compile with
        /// unsafe enabled.
        /// </summary>
        public unsafe CalteVik.da* Reference;

        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable0_Signature()
        {
            List<string> lstSig = new List<String>();
            // Order matters: matching compares types position by position, so a string then a
            // chart display differs from the reverse.
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable1_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        /// <summary>
        /// Single parameter of the native base pointer type, unlike the copy form below, which
        /// takes the full smart pointer type.
        /// </summary>
        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable2_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("CalteVik::CPtr*");
            return lstSig;
        }

        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable3_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>");
            return lstSig;
        }

        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable4_Signature()
        {
            // An empty list stands for the native overload that takes no arguments.
            List<string> lstSig = new List<String>();
            return lstSig;
        }

        /// <summary>
        /// Same parameter list as the second constructor signature, so create and find mirror the
        /// two named constructors.
        /// </summary>
        private List<string> Create5_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> Find6_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> operator__ref7_Signature()
        {
            List<string> lstSig = new List<String>();
            return lstSig;
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable(CSmartPtr_CStyleResourceTable_IStyleResourceTable Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CStyleResourceTable_IStyleResourceTable)CallNative(null, "Find", CSmartPtr_CStyleResourceTable_IStyleResourceTable0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResourceTable_IStyleResourceTable), "CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CStyleResourceTable_IStyleResourceTable)CallNative(null, "Create", CSmartPtr_CStyleResourceTable_IStyleResourceTable1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResourceTable_IStyleResourceTable), "CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>", __Args));
        }

        public static CSmartPtr_CStyleResourceTable_IStyleResourceTable Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CStyleResourceTable_IStyleResourceTable(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CStyleResourceTable_IStyleResourceTable Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CStyleResourceTable_IStyleResourceTable(pId, pChartDisplay);
        }

        /// <summary>
        /// The wrapped object, as op_MemberSelection gives it (the native operator->).
        /// </summary>
        public IStyleResourceTable Mem
        {
           get { return op_MemberSelection(); }
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IStyleResourceTable op_MemberSelection()
        {
            return (CIStyleResourceTable)ConvertReturn(typeof(CIStyleResourceTable), "CalteVik::IStyleResourceTable*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.da*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IStyleResourceTable*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CStyleResourceTable_IStyleResourceTable Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIStyleResourceTable)Other).Reference;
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
