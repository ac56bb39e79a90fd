using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Managed side of a native smart pointer pairing CStyleResource with IStyleResource; it adds
    /// its own Reference to what CIStyleResource provides.
    /// </summary>
    public class CSmartPtr_CStyleResource_IStyleResource : CIStyleResource
    {

        /// <summary>
        /// Typed as the smart-pointer object rather than the bare interface.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_CStyleResource_IStyleResource* Reference;

        private List<String> CSmartPtr_CStyleResource_IStyleResource0_Signature()
        {
            List<String> Ret = new List<String>();
            // A name string plus the owning chart display.
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> CSmartPtr_CStyleResource_IStyleResource1_Signature()
        {
            List<String> Ret = new List<String>();
            // Two strings before the display pointer; Create uses the same layout.
            Ret.Add("char*");
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> CSmartPtr_CStyleResource_IStyleResource2_Signature()
        {
            List<String> Ret = new List<String>();
            // Built from a raw CPtr pointer.
            Ret.Add("CalteVik::CPtr*");
            return Ret;
        }

        private List<String> CSmartPtr_CStyleResource_IStyleResource3_Signature()
        {
            List<String> Ret = new List<String>();
            // A copy from another smart pointer of the same type.
            Ret.Add("CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>");
            return Ret;
        }

        private List<String> CSmartPtr_CStyleResource_IStyleResource4_Signature()
        {
            // No-argument form.
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> Create5_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("char*");
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> Find6_Signature()
        {
            List<String> Ret = new List<String>();
            // Find takes a name and a display, not the second string that Create takes.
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
        public unsafe CSmartPtr_CStyleResource_IStyleResource()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CStyleResource_IStyleResource(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CStyleResource_IStyleResource(CSmartPtr_CStyleResource_IStyleResource Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CStyleResource_IStyleResource(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CStyleResource_IStyleResource)CallNative(null, "Find", CSmartPtr_CStyleResource_IStyleResource0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResource_IStyleResource), "CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CStyleResource_IStyleResource(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CStyleResource_IStyleResource)CallNative(null, "Create", CSmartPtr_CStyleResource_IStyleResource1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResource_IStyleResource), "CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>", __Args));
        }

        public static CSmartPtr_CStyleResource_IStyleResource Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CStyleResource_IStyleResource(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CStyleResource_IStyleResource Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CStyleResource_IStyleResource(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IStyleResource op_MemberSelection()
        {
            return (CIStyleResource)ConvertReturn(typeof(CIStyleResource), "CalteVik::IStyleResource*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.CSmartPtr_CStyleResource_IStyleResource*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IStyleResource*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CStyleResource_IStyleResource Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIStyleResource)Other).Reference;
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
    } // end of class CSmartPtr_CStyleResource_IStyleResource

} // end of namespace DordeNia
