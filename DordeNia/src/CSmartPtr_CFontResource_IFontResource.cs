using System.Collections.Generic;

using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// No constructor is declared, so C# supplies a parameterless one and Reference starts null.
    /// </summary>
    public class CSmartPtr_CFontResource_IFontResource : CIFontResource
    {
        public unsafe CalteVik.cv* Reference;
    

    
        /// <summary>
        /// Overloads 0 to 4 describe native constructors. Overload 3 takes another CSmartPtr by
        /// value, and overload 4 takes nothing.
        /// </summary>
        private List<string> CSmartPtr_CFontResource_IFontResource0_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
    		Params.Add("CalteVik::CChartDisplay*");
            return Params;
        }
    
    
        private List<string> CSmartPtr_CFontResource_IFontResource1_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
    		Params.Add("char*");
    		Params.Add("CalteVik::CChartDisplay*");
            return Params;
        }
    
    
        private List<string> CSmartPtr_CFontResource_IFontResource2_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CPtr*");
            return Params;
        }
    
    
        private List<string> CSmartPtr_CFontResource_IFontResource3_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CSmartPtr<CalteVik::CFontResource,CalteVik::IFontResource>");
            return Params;
        }
    
    
        private List<string> CSmartPtr_CFontResource_IFontResource4_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Create5 has the same parameter list as constructor overload 1, and Find6 has the same
        /// list as overload 0.
        /// </summary>
        private List<string> Create5_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
    		Params.Add("char*");
    		Params.Add("CalteVik::CChartDisplay*");
            return Params;
        }
    
    
        private List<string> Find6_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
    		Params.Add("CalteVik::CChartDisplay*");
            return Params;
        }
    
    
        private List<string> operator__ref7_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CFontResource_IFontResource()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CFontResource_IFontResource(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CFontResource_IFontResource(CSmartPtr_CFontResource_IFontResource Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CFontResource_IFontResource(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CFontResource_IFontResource)CallNative(null, "Find", CSmartPtr_CFontResource_IFontResource0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CFontResource_IFontResource), "CalteVik::CSmartPtr<CalteVik::CFontResource,CalteVik::IFontResource>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CFontResource_IFontResource(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CFontResource_IFontResource)CallNative(null, "Create", CSmartPtr_CFontResource_IFontResource1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CFontResource_IFontResource), "CalteVik::CSmartPtr<CalteVik::CFontResource,CalteVik::IFontResource>", __Args));
        }

        public static CSmartPtr_CFontResource_IFontResource Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CFontResource_IFontResource(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CFontResource_IFontResource Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CFontResource_IFontResource(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IFontResource op_MemberSelection()
        {
            return (CIFontResource)ConvertReturn(typeof(CIFontResource), "CalteVik::IFontResource*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.cv*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IFontResource*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CFontResource_IFontResource Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIFontResource)Other).Reference;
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
