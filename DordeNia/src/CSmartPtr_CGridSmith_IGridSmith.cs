//------------------------------------------------------------------------------
// SmartPtr class
//------------------------------------------------------------------------------
using CalteVik;
using DordeNia;
using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Class CSmartPtr_CGridSmith_IGridSmith encapsulates smart pointer.
    /// </summary>
    public class CSmartPtr_CGridSmith_IGridSmith : CIGridSmith
    {

        /// <summary>
        /// Raw pointer to the native smart-pointer object. This class only declares it.
        /// </summary>
        public unsafe dl* Reference;

        /// <summary>
        /// Constructor 0 takes the same parameters as Find6, and constructor 1 the same as Create5.
        /// </summary>
        private List<String> CSmartPtr_CGridSmith_IGridSmith0_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> CSmartPtr_CGridSmith_IGridSmith1_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> CSmartPtr_CGridSmith_IGridSmith2_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::CPtr*");
            return signature;
        }

        private List<String> CSmartPtr_CGridSmith_IGridSmith3_Signature()
        {
            List<String> signature = new List<String>();
            // The parameter type is this smart pointer itself, so this entry records the copy
            // constructor.
            signature.Add("CalteVik::CSmartPtr<CalteVik::CGridSmith,CalteVik::IGridSmith>");
            return signature;
        }

        /// <summary>
        /// Constructor 4 takes no parameters.
        /// </summary>
        private List<String> CSmartPtr_CGridSmith_IGridSmith4_Signature()
        {
            return new List<String>();
        }

        private List<String> Create5_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> Find6_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> operator__ref7_Signature()
        {
            // operator__ref takes no parameters.
            return new List<String>();
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CGridSmith_IGridSmith()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CGridSmith_IGridSmith(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CGridSmith_IGridSmith(CSmartPtr_CGridSmith_IGridSmith Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CGridSmith_IGridSmith(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CGridSmith_IGridSmith)CallNative(null, "Find", CSmartPtr_CGridSmith_IGridSmith0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CGridSmith_IGridSmith), "CalteVik::CSmartPtr<CalteVik::CGridSmith,CalteVik::IGridSmith>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CGridSmith_IGridSmith(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CGridSmith_IGridSmith)CallNative(null, "Create", CSmartPtr_CGridSmith_IGridSmith1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CGridSmith_IGridSmith), "CalteVik::CSmartPtr<CalteVik::CGridSmith,CalteVik::IGridSmith>", __Args));
        }

        public static CSmartPtr_CGridSmith_IGridSmith Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CGridSmith_IGridSmith(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CGridSmith_IGridSmith Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CGridSmith_IGridSmith(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IGridSmith op_MemberSelection()
        {
            return (CIGridSmith)ConvertReturn(typeof(CIGridSmith), "CalteVik::IGridSmith*", new System.IntPtr(base.Reference));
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
            Reference = (dl*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IGridSmith*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CGridSmith_IGridSmith Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIGridSmith)Other).Reference;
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
