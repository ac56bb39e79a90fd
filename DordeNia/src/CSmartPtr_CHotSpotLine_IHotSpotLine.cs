using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native hotspot line smart pointer. Each private method gives one native call's
    /// parameter types in order; the number in its name keeps the overloads apart.
    /// </summary>
    public class CSmartPtr_CHotSpotLine_IHotSpotLine : CIHotSpotLine
    {
        /// <summary>
        /// Pointer to the native hotspot line; reading it needs an unsafe context.
        /// </summary>
        public unsafe CalteVik.dd* Reference;

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine0_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine1_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine2_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("CalteVik::CPtr*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine3_Signature()
        {
            List<string> lstSig = new List<String>();
            // Copy form: the text must match the native template name exactly, including the comma
            // with no space.
            lstSig.Add("CalteVik::CSmartPtr<CalteVik::CHotSpotLine,CalteVik::IHotSpotLine>");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine4_Signature()
        {
            // No entries means the native overload takes no arguments.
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
            // Find takes one string fewer than create; the chart display pointer always comes
            // last.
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
        public unsafe CSmartPtr_CHotSpotLine_IHotSpotLine()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CHotSpotLine_IHotSpotLine(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CHotSpotLine_IHotSpotLine(CSmartPtr_CHotSpotLine_IHotSpotLine Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CHotSpotLine_IHotSpotLine(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CHotSpotLine_IHotSpotLine)CallNative(null, "Find", CSmartPtr_CHotSpotLine_IHotSpotLine0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotLine_IHotSpotLine), "CalteVik::CSmartPtr<CalteVik::CHotSpotLine,CalteVik::IHotSpotLine>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CHotSpotLine_IHotSpotLine(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CHotSpotLine_IHotSpotLine)CallNative(null, "Create", CSmartPtr_CHotSpotLine_IHotSpotLine1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotLine_IHotSpotLine), "CalteVik::CSmartPtr<CalteVik::CHotSpotLine,CalteVik::IHotSpotLine>", __Args));
        }

        public static CSmartPtr_CHotSpotLine_IHotSpotLine Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CHotSpotLine_IHotSpotLine(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CHotSpotLine_IHotSpotLine Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CHotSpotLine_IHotSpotLine(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IHotSpotLine op_MemberSelection()
        {
            return (CIHotSpotLine)ConvertReturn(typeof(CIHotSpotLine), "CalteVik::IHotSpotLine*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.dd*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IHotSpotLine*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CHotSpotLine_IHotSpotLine Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIHotSpotLine)Other).Reference;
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
