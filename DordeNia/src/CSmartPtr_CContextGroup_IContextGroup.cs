using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
#pragma warning disable 1692, 1591

namespace DordeNia
{
    /// <summary>
    /// Derives from CIContextGroup but declares its own Reference field, which hides the inherited
    /// one. Code that reads Reference through a CIContextGroup variable gets the base field, not
    /// this one.
    /// </summary>
    public class CSmartPtr_CContextGroup_IContextGroup : CIContextGroup
    {
        public unsafe CalteVik.bb* Reference;

        /// <summary>
        /// Constructor overloads 0 to 4 take, in turn: a char* and a display pointer; two char* and
        /// a display pointer; a CPtr*; another smart pointer of this type; and nothing. Create5
        /// takes the same arguments as overload 1, and Find6 the same as overload 0.
        /// </summary>
        private List<string> CSmartPtr_CContextGroup_IContextGroup0_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("CalteVik::CChartDisplay*");
            return lSignature;
        }
        private List<string> CSmartPtr_CContextGroup_IContextGroup1_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("char*");
            lSignature.Add("CalteVik::CChartDisplay*");
            return lSignature;
        }
        private List<string> CSmartPtr_CContextGroup_IContextGroup2_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CPtr*");
            return lSignature;
        }
        private List<string> CSmartPtr_CContextGroup_IContextGroup3_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>");
            return lSignature;
        }
        private List<string> CSmartPtr_CContextGroup_IContextGroup4_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> Create5_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("char*");
            lSignature.Add("CalteVik::CChartDisplay*");
            return lSignature;
        }
        private List<string> Find6_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("CalteVik::CChartDisplay*");
            return lSignature;
        }
        private List<string> operator__ref7_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CContextGroup_IContextGroup()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CContextGroup_IContextGroup(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CContextGroup_IContextGroup(CSmartPtr_CContextGroup_IContextGroup Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CContextGroup_IContextGroup(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CContextGroup_IContextGroup)CallNative(null, "Find", CSmartPtr_CContextGroup_IContextGroup0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CContextGroup_IContextGroup(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CContextGroup_IContextGroup)CallNative(null, "Create", CSmartPtr_CContextGroup_IContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args));
        }

        public static CSmartPtr_CContextGroup_IContextGroup Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CContextGroup_IContextGroup(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CContextGroup_IContextGroup Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CContextGroup_IContextGroup(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IContextGroup op_MemberSelection()
        {
            return (CIContextGroup)ConvertReturn(typeof(CIContextGroup), "CalteVik::IContextGroup*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.bb*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IContextGroup*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CContextGroup_IContextGroup Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIContextGroup)Other).Reference;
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
#pragma warning restore 1692, 1591
