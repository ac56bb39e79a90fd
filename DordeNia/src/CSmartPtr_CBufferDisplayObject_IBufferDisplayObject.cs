using System.Collections.Generic;

namespace DordeNia
{
    /********************************************************************/
    /**** CSmartPtr_CBufferDisplayObject_IBufferDisplayObject declaration ****/
    public class CSmartPtr_CBufferDisplayObject_IBufferDisplayObject : CIBufferDisplayObject
    {

        /// <summary>
        /// This field is separate from the inherited CIBufferDisplayObject.Reference and hides it.
        /// It points at the native smart-pointer object, and setting one field never sets the
        /// other.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_CBufferDisplayObject_IBufferDisplayObject* Reference;

        // Parameters signature methods
        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject0_Signature()
        {
            // Overloads 0 to 4 carry the class name and so describe the native smart pointer's
            // constructors. They take a name and display, two names and a display, a CPtr*,
            // another smart pointer of the same type, or nothing.
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject1_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject2_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CPtr*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject3_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CSmartPtr<CalteVik::CBufferDisplayObject,CalteVik::IBufferDisplayObject>");
            return functionSignature;
        }

        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject4_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> Create5_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Same parameter types as overload 1, while Find6 matches overload 0.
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
        public unsafe CSmartPtr_CBufferDisplayObject_IBufferDisplayObject()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CBufferDisplayObject_IBufferDisplayObject(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CBufferDisplayObject_IBufferDisplayObject(CSmartPtr_CBufferDisplayObject_IBufferDisplayObject Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CBufferDisplayObject_IBufferDisplayObject(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CBufferDisplayObject_IBufferDisplayObject)CallNative(null, "Find", CSmartPtr_CBufferDisplayObject_IBufferDisplayObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBufferDisplayObject_IBufferDisplayObject), "CalteVik::CSmartPtr<CalteVik::CBufferDisplayObject,CalteVik::IBufferDisplayObject>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CBufferDisplayObject_IBufferDisplayObject(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CBufferDisplayObject_IBufferDisplayObject)CallNative(null, "Create", CSmartPtr_CBufferDisplayObject_IBufferDisplayObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBufferDisplayObject_IBufferDisplayObject), "CalteVik::CSmartPtr<CalteVik::CBufferDisplayObject,CalteVik::IBufferDisplayObject>", __Args));
        }

        public static CSmartPtr_CBufferDisplayObject_IBufferDisplayObject Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CBufferDisplayObject_IBufferDisplayObject(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CBufferDisplayObject_IBufferDisplayObject Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CBufferDisplayObject_IBufferDisplayObject(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IBufferDisplayObject op_MemberSelection()
        {
            return (CIBufferDisplayObject)ConvertReturn(typeof(CIBufferDisplayObject), "CalteVik::IBufferDisplayObject*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.CSmartPtr_CBufferDisplayObject_IBufferDisplayObject*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IBufferDisplayObject*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CBufferDisplayObject_IBufferDisplayObject Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIBufferDisplayObject)Other).Reference;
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
