using System.Collections.Generic;

namespace DordeNia
{
    /************************************************************/
    /**** CSmartPtr_CDisplayObject_IDisplayObject declaration ****/
    public class CSmartPtr_CDisplayObject_IDisplayObject : CIDisplayObject
    {

        /// <summary>
        /// Points at the native smart-pointer object itself, not directly at an IDisplayObject.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_CDisplayObject_IDisplayObject* Reference;

        // Parameters signature methods
        private List<string> CSmartPtr_CDisplayObject_IDisplayObject0_Signature()
        {
            // Overloads 0 to 4 carry the class name, so they describe the native smart pointer's
            // constructors. They take a name and display, two names and a display, a CPtr*,
            // another smart pointer of the same type, or nothing.
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CDisplayObject_IDisplayObject1_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CDisplayObject_IDisplayObject2_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CPtr*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CDisplayObject_IDisplayObject3_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>");
            return functionSignature;
        }

        private List<string> CSmartPtr_CDisplayObject_IDisplayObject4_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> Create5_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Same parameter types as overload 1, while Find6 matches overload 0. Keep each pair
            // aligned.
            functionSignature.Add("char*");
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> Find6_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> operator__ref7_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CDisplayObject_IDisplayObject()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CDisplayObject_IDisplayObject(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CDisplayObject_IDisplayObject(CSmartPtr_CDisplayObject_IDisplayObject Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CDisplayObject_IDisplayObject(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CDisplayObject_IDisplayObject)CallNative(null, "Find", CSmartPtr_CDisplayObject_IDisplayObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CDisplayObject_IDisplayObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CDisplayObject_IDisplayObject)CallNative(null, "Create", CSmartPtr_CDisplayObject_IDisplayObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args));
        }

        public static CSmartPtr_CDisplayObject_IDisplayObject Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CDisplayObject_IDisplayObject(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CDisplayObject_IDisplayObject Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CDisplayObject_IDisplayObject(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IDisplayObject op_MemberSelection()
        {
            return (CIDisplayObject)ConvertReturn(typeof(CIDisplayObject), "CalteVik::IDisplayObject*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.CSmartPtr_CDisplayObject_IDisplayObject*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IDisplayObject*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CDisplayObject_IDisplayObject Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIDisplayObject)Other).Reference;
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
