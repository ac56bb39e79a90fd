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
    /// Class CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith encapsulates smart pointer.
    /// </summary>
    public class CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith : CICoordinateSystemSmith
    {

        /// <summary>
        /// Raw pointer to the native smart-pointer object. This class only declares it.
        /// </summary>
        public unsafe dk* Reference;

        /// <summary>
        /// Constructor 0 takes the same parameters as Find6, and constructor 1 the same as Create5.
        /// </summary>
        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith0_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith1_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith2_Signature()
        {
            List<String> signature = new List<String>();
            // Wraps an existing native CPtr passed by pointer.
            signature.Add("CalteVik::CPtr*");
            return signature;
        }

        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith3_Signature()
        {
            List<String> signature = new List<String>();
            // The parameter type is this smart pointer itself, so this entry records the copy
            // constructor.
            signature.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystemSmith,CalteVik::ICoordinateSystemSmith>");
            return signature;
        }

        /// <summary>
        /// Constructor 4 takes no parameters.
        /// </summary>
        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith4_Signature()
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

        /// <summary>
        /// Takes no parameters.
        /// </summary>
        private List<String> operator__ref7_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith(CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith)CallNative(null, "Find", CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemSmith,CalteVik::ICoordinateSystemSmith>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith)CallNative(null, "Create", CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemSmith,CalteVik::ICoordinateSystemSmith>", __Args));
        }

        public static CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe ICoordinateSystemSmith op_MemberSelection()
        {
            return (CICoordinateSystemSmith)ConvertReturn(typeof(CICoordinateSystemSmith), "CalteVik::ICoordinateSystemSmith*", new System.IntPtr(base.Reference));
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
            Reference = (dk*)Copy.ToPointer();
            base.Reference = (global::CalteVik.ICoordinateSystemSmith*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CICoordinateSystemSmith)Other).Reference;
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
