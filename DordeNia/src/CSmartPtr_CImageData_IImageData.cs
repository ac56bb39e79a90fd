using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Managed side of the native smart pointer pairing CImageData with IImageData; its layout
    /// matches the style-resource wrapper.
    /// </summary>
    public class CSmartPtr_CImageData_IImageData : CIImageData
    {

        /// <summary>
        /// Points at the smart-pointer object itself.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_CImageData_IImageData* Reference;

        private List<String> CSmartPtr_CImageData_IImageData0_Signature()
        {
            List<String> Ret = new List<String>();
            // A name string and the chart display.
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> CSmartPtr_CImageData_IImageData1_Signature()
        {
            List<String> Ret = new List<String>();
            // Two strings, then the display, the same as Create.
            Ret.Add("char*");
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> CSmartPtr_CImageData_IImageData2_Signature()
        {
            List<String> Ret = new List<String>();
            // Built from a raw CPtr pointer.
            Ret.Add("CalteVik::CPtr*");
            return Ret;
        }

        private List<String> CSmartPtr_CImageData_IImageData3_Signature()
        {
            List<String> Ret = new List<String>();
            // A copy from another smart pointer of the same type.
            Ret.Add("CalteVik::CSmartPtr<CalteVik::CImageData,CalteVik::IImageData>");
            return Ret;
        }

        private List<String> CSmartPtr_CImageData_IImageData4_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> Create5_Signature()
        {
            List<String> Ret = new List<String>();
            // Create needs both strings; Find needs only the first.
            Ret.Add("char*");
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> Find6_Signature()
        {
            List<String> Ret = new List<String>();
            // A name and a display for the lookup.
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> operator__ref7_Signature()
        {
            // The dereference operator takes no parameters.
            List<String> Ret = new List<String>();
            return Ret;
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CImageData_IImageData()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CImageData_IImageData(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CImageData_IImageData(CSmartPtr_CImageData_IImageData Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CImageData_IImageData(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CImageData_IImageData)CallNative(null, "Find", CSmartPtr_CImageData_IImageData0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CImageData_IImageData), "CalteVik::CSmartPtr<CalteVik::CImageData,CalteVik::IImageData>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CImageData_IImageData(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CImageData_IImageData)CallNative(null, "Create", CSmartPtr_CImageData_IImageData1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CImageData_IImageData), "CalteVik::CSmartPtr<CalteVik::CImageData,CalteVik::IImageData>", __Args));
        }

        public static CSmartPtr_CImageData_IImageData Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CImageData_IImageData(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CImageData_IImageData Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CImageData_IImageData(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IImageData op_MemberSelection()
        {
            return (CIImageData)ConvertReturn(typeof(CIImageData), "CalteVik::IImageData*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.CSmartPtr_CImageData_IImageData*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IImageData*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CImageData_IImageData Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIImageData)Other).Reference;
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
    } // end of class CSmartPtr_CImageData_IImageData

} // end of namespace DordeNia
