using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native hotspot range smart pointer, with the same signature layout as the hotspot
    /// line wrapper, so both stay matched the same way.
    /// </summary>
    public class CSmartPtr_CHotSpotRange_IHotSpotRange : CIHotSpotRange
    {
        /// <summary>
        /// Pointer to the native hotspot range; using it requires unsafe code.
        /// </summary>
        public unsafe CalteVik.de* Reference;

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange0_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange1_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange2_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("CalteVik::CPtr*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange3_Signature()
        {
            List<string> lstSig = new List<String>();
            // The type string must equal the native template name, or this copy overload will not
            // match.
            lstSig.Add("CalteVik::CSmartPtr<CalteVik::CHotSpotRange,CalteVik::IHotSpotRange>");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange4_Signature()
        {
            List<string> lstSig = new List<String>();
            return lstSig;
        }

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
            // Empty list: the reference operator takes no arguments.
            List<string> lstSig = new List<String>();
            return lstSig;
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CHotSpotRange_IHotSpotRange()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CHotSpotRange_IHotSpotRange(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CHotSpotRange_IHotSpotRange(CSmartPtr_CHotSpotRange_IHotSpotRange Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CHotSpotRange_IHotSpotRange(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CHotSpotRange_IHotSpotRange)CallNative(null, "Find", CSmartPtr_CHotSpotRange_IHotSpotRange0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotRange_IHotSpotRange), "CalteVik::CSmartPtr<CalteVik::CHotSpotRange,CalteVik::IHotSpotRange>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CHotSpotRange_IHotSpotRange(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CHotSpotRange_IHotSpotRange)CallNative(null, "Create", CSmartPtr_CHotSpotRange_IHotSpotRange1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotRange_IHotSpotRange), "CalteVik::CSmartPtr<CalteVik::CHotSpotRange,CalteVik::IHotSpotRange>", __Args));
        }

        public static CSmartPtr_CHotSpotRange_IHotSpotRange Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CHotSpotRange_IHotSpotRange(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CHotSpotRange_IHotSpotRange Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CHotSpotRange_IHotSpotRange(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IHotSpotRange op_MemberSelection()
        {
            return (CIHotSpotRange)ConvertReturn(typeof(CIHotSpotRange), "CalteVik::IHotSpotRange*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.de*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IHotSpotRange*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CHotSpotRange_IHotSpotRange Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIHotSpotRange)Other).Reference;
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
