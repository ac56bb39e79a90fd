using System.Windows.Forms;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
    /// <summary>
    /// .NET compatible wrapper class for CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemSpherical,CalteVik::I3DCoordinateSystemSpherical> class.
    /// </summary>
    public class CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical: CI3DCoordinateSystemSpherical {
        /// <summary>
        /// Pointer to the native smart-pointer object. It is a separate field from anything the
        /// CI3DCoordinateSystemSpherical base holds. No constructor in this class assigns it, so it
        /// stays null until set from outside.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical* Reference;

        /// <summary>
        /// Inner method to check the validity of a CSmartPtr<C3DCoordinateSystemSpherical,I3DCoordinateSystemSpherical>::CSmartPtr
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical0_Signature() {
            // Constructor overload taking a name and a chart display. Find6 records the same pair
            // of types.
            return new List<string> {"char*", "CalteVik::CChartDisplay*"};
        }

        /// <summary>
        /// Inner method to check the validity of a CSmartPtr<C3DCoordinateSystemSpherical,I3DCoordinateSystemSpherical>::CSmartPtr
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical1_Signature() {
            // Two names and then the display, the same list as Create5. These overloads are told
            // apart by the number in the method name, not by their types.
            return new List<string> {"char*", "char*", "CalteVik::CChartDisplay*"};
        }

        /// <summary>
        /// Inner method to check the validity of a CSmartPtr<C3DCoordinateSystemSpherical,I3DCoordinateSystemSpherical>::CSmartPtr
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical2_Signature() {
            return new List<string> {"CalteVik::CPtr*"};
        }

        /// <summary>
        /// Inner method to check the validity of a CSmartPtr<C3DCoordinateSystemSpherical,I3DCoordinateSystemSpherical>::CSmartPtr
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical3_Signature() {
            // Copy constructor: its single entry is the full smart-pointer type itself.
            return new List<string> {"CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemSpherical,CalteVik::I3DCoordinateSystemSpherical>"};
        }

        /// <summary>
        /// Inner method to check the validity of a CSmartPtr<C3DCoordinateSystemSpherical,I3DCoordinateSystemSpherical>::~CSmartPtr
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical4_Signature() {
            // The destructor takes no parameters, hence the empty list.
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a CSmartPtr<C3DCoordinateSystemSpherical,I3DCoordinateSystemSpherical>::Create
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> Create5_Signature() {
            return new List<string> {"char*", "char*", "CalteVik::CChartDisplay*"};
        }

        /// <summary>
        /// Inner method to check the validity of a CSmartPtr<C3DCoordinateSystemSpherical,I3DCoordinateSystemSpherical>::Find
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> Find6_Signature() {
            return new List<string> {"char*", "CalteVik::CChartDisplay*"};
        }

        /// <summary>
        /// Inner method to check the validity of a CSmartPtr<C3DCoordinateSystemSpherical,I3DCoordinateSystemSpherical>::operator->
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> operator__ref7_Signature() {
            // Records operator->. A C# name cannot contain "->", so it is spelled operator__ref.
            return new List<string> {};
        }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical(CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical)CallNative(null, "Find", CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemSpherical,CalteVik::I3DCoordinateSystemSpherical>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical)CallNative(null, "Create", CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemSpherical,CalteVik::I3DCoordinateSystemSpherical>", __Args));
        }

        public static CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe I3DCoordinateSystemSpherical op_MemberSelection()
        {
            return (CI3DCoordinateSystemSpherical)ConvertReturn(typeof(CI3DCoordinateSystemSpherical), "CalteVik::I3DCoordinateSystemSpherical*", new System.IntPtr(base.Reference));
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
            Reference = (CalteVik.CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical*)Copy.ToPointer();
            base.Reference = (global::CalteVik.I3DCoordinateSystemSpherical*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CI3DCoordinateSystemSpherical)Other).Reference;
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
