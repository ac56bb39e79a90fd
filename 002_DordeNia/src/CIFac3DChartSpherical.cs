using System;
using System.Windows.Forms;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
    /// <summary>
    /// .NET compatible wrapper class for CalteVik::IFac3DChartSpherical class.
    /// </summary>
    public class CIFac3DChartSpherical: CWrapperHelper, IFac3DChartSpherical {
        /// <summary>
        /// Raw pointer to the native spherical chart that every wrapped call goes through. Nothing
        /// in this class frees it or takes a reference on it, so the native chart has to outlive
        /// this wrapper's use of it.
        /// </summary>
        public unsafe CalteVik.IFac3DChartSpherical* Reference;

        public unsafe CIFac3DChartSpherical() : base() {
            // Null marks a wrapper not yet bound to a native chart; SetIFReference binds it later.
            Reference = null;
        }

        /// <summary>
        /// C# still runs the parameterless CWrapperHelper constructor here even though ": base()"
        /// is not written.
        /// </summary>
        public unsafe CIFac3DChartSpherical(IntPtr Arg) {
            // Cast without a check. IntPtr.Zero gives a null Reference, and a handle of the wrong
            // native type is accepted without complaint.
            Reference = (CalteVik.IFac3DChartSpherical*)Arg.ToPointer();
        }

        public unsafe CIFac3DChartSpherical(CalteVik.IFac3DChartSpherical* Arg) {
            // Stored as given, with no copy and no reference count taken.
            Reference = Arg;
        }

        public unsafe void SetIFReference(CalteVik.IFac3DChartSpherical* Arg) {
            // Overwrites the binding without releasing the previous pointer; null unbinds the
            // wrapper.
            Reference = Arg;
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::operator void*
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> BaseObject0_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetCellPos
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetCellPos1_Signature() {
            // Both cell coordinates are "unsigned int". A negative C# int whose bits are passed
            // through unchanged arrives as a large value: -1 becomes 4294967295.
            return new List<string> {"unsigned int", "unsigned int"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetCellPos
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetCellPos2_Signature() {
            return new List<string> {"unsigned int", "unsigned int"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetVisible
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetVisible3_Signature() {
            return new List<string> {"bool"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetVisible
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetVisible4_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetIndents
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetIndents5_Signature() {
            // Four CQuantity indents of one type. Only their position in the list ties each entry
            // to its native parameter.
            return new List<string> {"CalteVik::CQuantity", "CalteVik::CQuantity", "CalteVik::CQuantity", "CalteVik::CQuantity"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetIndents
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetIndents6_Signature() {
            return new List<string> {"CalteVik::CQuantity", "CalteVik::CQuantity", "CalteVik::CQuantity", "CalteVik::CQuantity"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetCameraDirection
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetCameraDirection7_Signature() {
            // Two doubles for the camera direction, in native parameter order. Swapping the two
            // entries would still compare equal by type.
            return new List<string> {"double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetCameraDirection
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetCameraDirection8_Signature() {
            return new List<string> {"double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetScaleRangeManually
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetScaleRangeManually9_Signature() {
            // First of two SetScaleRangeManually overloads. It differs from the next one only by
            // the trailing FacScaleType, so the numbers 9 and 10 keep them apart.
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D", "double", "double", "CalteVik::IFacadeTypes::FacScaleType"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetScaleRangeManually
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetScaleRangeManually10_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D", "double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetScaleRangeAutomatically
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetScaleRangeAutomatically11_Signature() {
            // Same pattern as the manual overloads: overload 11 adds a FacScaleType that overload
            // 12 lacks.
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D", "CalteVik::IFacadeTypes::FacScaleType"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetScaleRangeAutomatically
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetScaleRangeAutomatically12_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::IsScaleRangeSetAutomatically
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> IsScaleRangeSetAutomatically13_Signature() {
            // Takes only the orientation. The answer is a return value, which the list does not
            // record.
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetScaleRange
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetScaleRange14_Signature() {
            // Five entries: the three of the longer manual setter plus a scale type and then a
            // trailing bool. Order must follow the native declaration.
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D", "double", "double", "CalteVik::IFacadeTypes::FacScaleType", "bool"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetAutoscaleRegion
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetAutoscaleRegion15_Signature() {
            // Four doubles. SetAutoscaleRegionRMin records the same four, so the two differ only
            // by name.
            return new List<string> {"double", "double", "double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetAutoscaleRegion
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetAutoscaleRegion16_Signature() {
            return new List<string> {"double", "double", "double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetAutoscaleRegionRMin
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetAutoscaleRegionRMin17_Signature() {
            return new List<string> {"double", "double", "double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetAutoscaleRegionRMin
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetAutoscaleRegionRMin18_Signature() {
            return new List<string> {"double", "double", "double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetAutoscaleMinRange
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetAutoscaleMinRange19_Signature() {
            // Two doubles, recorded identically for setter and getter.
            return new List<string> {"double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetAutoscaleMinRange
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetAutoscaleMinRange20_Signature() {
            return new List<string> {"double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::TriggerAutoscale
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> TriggerAutoscale21_Signature() {
            // TriggerAutoscale takes no parameters.
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetGridDivisionMode
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetGridDivisionMode22_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacGridDivisionMode"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetGridDivisionMode
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetGridDivisionMode23_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacGridDivisionMode"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetChartTitle
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetChartTitle24_Signature() {
            // std::wstring written out in full; on Windows wchar_t matches the 16-bit .NET char.
            return new List<string> {"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetChartTitle
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetChartTitle25_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetAxisTitle
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetAxisTitle26_Signature() {
            // Three wide strings of one type. Only their order ties each title to its native
            // parameter.
            return new List<string> {"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >", "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >", "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetAxisTitle
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetAxisTitle27_Signature() {
            return new List<string> {"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >", "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >", "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetLabelUnitString
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetLabelUnitString28_Signature() {
            return new List<string> {"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetLabelUnitString
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetLabelUnitString29_Signature() {
            // Unlike GetChartTitle, which records no parameter, this getter records one entry of
            // the same wide-string type as its setter.
            return new List<string> {"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::SetLabelPrefixNotation
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetLabelPrefixNotation30_Signature() {
            // The setter and getter for prefix notation record the same single FacPrefixNotation
            // entry.
            return new List<string> {"CalteVik::IFacadeTypes::FacPrefixNotation"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetLabelPrefixNotation
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetLabelPrefixNotation31_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacPrefixNotation"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSPDiagramLayoutCell
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPDiagramLayoutCell32_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSPDiagramBackground
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPDiagramBackground33_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSP3DDiagramArea
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSP3DDiagramArea34_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSP3DCoordinateSystem
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSP3DCoordinateSystem35_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSPScale
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPScale36_Signature() {
            // From here on, each GetSP* accessor takes one FacScaleOrientation3D entry, unlike the
            // parameterless GetSP* accessors above.
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSP3DGrid
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSP3DGrid37_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSPAxisLabel
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPAxisLabel38_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSPLabelFormatter
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPLabelFormatter39_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleOrientation3D"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DChartSpherical::GetSPTitleRectangle
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPTitleRectangle40_Signature() {
            return new List<string> {};
        }
    }
}
