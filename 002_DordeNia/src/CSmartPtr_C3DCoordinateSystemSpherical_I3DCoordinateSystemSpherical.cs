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
    }
}
