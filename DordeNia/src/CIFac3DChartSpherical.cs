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

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe bool SetCellPos(uint uCellRowPos, uint uCellColPos)
        {
            object[] __Args = new object[] { uCellRowPos, uCellColPos };
            object __RetVal = CallNative(Reference, "SetCellPos", SetCellPos1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void GetCellPos(ref uint uCellRowPos, ref uint uCellColPos)
        {
            object[] __Args = new object[] { uCellRowPos, uCellColPos };
            CallNative(Reference, "GetCellPos", GetCellPos2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            uCellRowPos = (uint)__Args[0]; uCellColPos = (uint)__Args[1];
        }

        public virtual unsafe void SetVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetVisible", SetVisible3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetVisible", GetVisible4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            object __RetVal = CallNative(Reference, "SetIndents", SetIndents5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "GetIndents", GetIndents6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        public virtual unsafe bool SetCameraDirection(double dPolarTheta, double dAzimuthPhi)
        {
            object[] __Args = new object[] { dPolarTheta, dAzimuthPhi };
            object __RetVal = CallNative(Reference, "SetCameraDirection", SetCameraDirection7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetCameraDirection(ref double dPolarTheta, ref double dAzimuthPhi)
        {
            object[] __Args = new object[] { dPolarTheta, dAzimuthPhi };
            object __RetVal = CallNative(Reference, "GetCameraDirection", GetCameraDirection8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dPolarTheta = (double)__Args[0]; dAzimuthPhi = (double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax)
        {
            object[] __Args = new object[] { eScaleOrientation3D, dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType)
        {
            object[] __Args = new object[] { eScaleOrientation3D, dScaleMin, dScaleMax, eFacScaleType };
            object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation3D eScaleOrientation3D, FacScaleType eFacScaleType)
        {
            object[] __Args = new object[] { eScaleOrientation3D, eFacScaleType };
            object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool IsScaleRangeSetAutomatically(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "IsScaleRangeSetAutomatically", IsScaleRangeSetAutomatically13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void GetScaleRange(FacScaleOrientation3D eScaleOrientation3D, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, ref bool bIsSetAutomatically)
        {
            object[] __Args = new object[] { eScaleOrientation3D, dScaleMin, dScaleMax, eFacScaleType, bIsSetAutomatically };
            CallNative(Reference, "GetScaleRange", GetScaleRange14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            dScaleMin = (double)__Args[1]; dScaleMax = (double)__Args[2]; eFacScaleType = (FacScaleType)__Args[3]; bIsSetAutomatically = (bool)__Args[4];
        }

        public virtual unsafe bool SetAutoscaleRegion(double dRMaxShare, double dRMaxShareMin, double dRMaxShareMax, double dTimeoutMS)
        {
            object[] __Args = new object[] { dRMaxShare, dRMaxShareMin, dRMaxShareMax, dTimeoutMS };
            object __RetVal = CallNative(Reference, "SetAutoscaleRegion", SetAutoscaleRegion15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetAutoscaleRegion(ref double dRMaxShare, ref double dRMaxShareMin, ref double dRMaxShareMax, ref double dTimeoutMS)
        {
            object[] __Args = new object[] { dRMaxShare, dRMaxShareMin, dRMaxShareMax, dTimeoutMS };
            object __RetVal = CallNative(Reference, "GetAutoscaleRegion", GetAutoscaleRegion16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dRMaxShare = (double)__Args[0]; dRMaxShareMin = (double)__Args[1]; dRMaxShareMax = (double)__Args[2]; dTimeoutMS = (double)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetAutoscaleRegionRMin(double dRMinShare, double dRMinShareMin, double dRMinShareMax, double dTimeoutMS)
        {
            object[] __Args = new object[] { dRMinShare, dRMinShareMin, dRMinShareMax, dTimeoutMS };
            object __RetVal = CallNative(Reference, "SetAutoscaleRegionRMin", SetAutoscaleRegionRMin17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetAutoscaleRegionRMin(ref double dRMinShare, ref double dRMinShareMin, ref double dRMinShareMax, ref double dTimeoutMS)
        {
            object[] __Args = new object[] { dRMinShare, dRMinShareMin, dRMinShareMax, dTimeoutMS };
            object __RetVal = CallNative(Reference, "GetAutoscaleRegionRMin", GetAutoscaleRegionRMin18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dRMinShare = (double)__Args[0]; dRMinShareMin = (double)__Args[1]; dRMinShareMax = (double)__Args[2]; dTimeoutMS = (double)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetAutoscaleMinRange(double dScaleMin, double dScaleMax)
        {
            object[] __Args = new object[] { dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "SetAutoscaleMinRange", SetAutoscaleMinRange19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetAutoscaleMinRange(ref double dScaleMin, ref double dScaleMax)
        {
            object[] __Args = new object[] { dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "GetAutoscaleMinRange", GetAutoscaleMinRange20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dScaleMin = (double)__Args[0]; dScaleMax = (double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe void TriggerAutoscale()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "TriggerAutoscale", TriggerAutoscale21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetGridDivisionMode(FacGridDivisionMode eGridDivisionMode)
        {
            object[] __Args = new object[] { eGridDivisionMode };
            CallNative(Reference, "SetGridDivisionMode", SetGridDivisionMode22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetGridDivisionMode(ref FacGridDivisionMode eGridDivisionMode)
        {
            object[] __Args = new object[] { eGridDivisionMode };
            CallNative(Reference, "GetGridDivisionMode", GetGridDivisionMode23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            eGridDivisionMode = (FacGridDivisionMode)__Args[0];
        }

        public virtual unsafe void SetChartTitle(ref string wsChartTitle)
        {
            object[] __Args = new object[] { wsChartTitle };
            CallNative(Reference, "SetChartTitle", SetChartTitle24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsChartTitle = (string)__Args[0];
        }

        public virtual unsafe String GetChartTitle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetChartTitle", GetChartTitle25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        public virtual unsafe bool SetAxisTitle(ref String wsXAxisTitle, ref String wsYAxisTitle, ref String wsZAxisTitle)
        {
            object[] __Args = new object[] { wsXAxisTitle, wsYAxisTitle, wsZAxisTitle };
            object __RetVal = CallNative(Reference, "SetAxisTitle", SetAxisTitle26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsXAxisTitle = (String)__Args[0]; wsYAxisTitle = (String)__Args[1]; wsZAxisTitle = (String)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetAxisTitle(ref String wsXAxisTitle, ref String wsYAxisTitle, ref String wsZAxisTitle)
        {
            object[] __Args = new object[] { wsXAxisTitle, wsYAxisTitle, wsZAxisTitle };
            CallNative(Reference, "GetAxisTitle", GetAxisTitle27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsXAxisTitle = (String)__Args[0]; wsYAxisTitle = (String)__Args[1]; wsZAxisTitle = (String)__Args[2];
        }

        public virtual unsafe bool SetLabelUnitString(ref String wsUnitString)
        {
            object[] __Args = new object[] { wsUnitString };
            object __RetVal = CallNative(Reference, "SetLabelUnitString", SetLabelUnitString28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsUnitString = (String)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetLabelUnitString(ref String wsUnitString)
        {
            object[] __Args = new object[] { wsUnitString };
            CallNative(Reference, "GetLabelUnitString", GetLabelUnitString29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsUnitString = (String)__Args[0];
        }

        public virtual unsafe void SetLabelPrefixNotation(FacPrefixNotation ePrefixNotation)
        {
            object[] __Args = new object[] { ePrefixNotation };
            CallNative(Reference, "SetLabelPrefixNotation", SetLabelPrefixNotation30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetLabelPrefixNotation(ref FacPrefixNotation ePrefixNotation)
        {
            object[] __Args = new object[] { ePrefixNotation };
            CallNative(Reference, "GetLabelPrefixNotation", GetLabelPrefixNotation31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            ePrefixNotation = (FacPrefixNotation)__Args[0];
        }

        public virtual unsafe CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPDiagramLayoutCell", GetSPDiagramLayoutCell32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args);
            return (CSmartPtr_CLayoutCell_ILayoutCell)__RetVal;
        }

        public virtual unsafe CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPDiagramBackground", GetSPDiagramBackground33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CRectangle_IRectangle), "CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>", __Args);
            return (CSmartPtr_CRectangle_IRectangle)__RetVal;
        }

        public virtual unsafe CSmartPtr_C3DDiagramArea_I3DDiagramArea GetSP3DDiagramArea()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DDiagramArea", GetSP3DDiagramArea34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DDiagramArea_I3DDiagramArea), "CalteVik::CSmartPtr<CalteVik::C3DDiagramArea,CalteVik::I3DDiagramArea>", __Args);
            return (CSmartPtr_C3DDiagramArea_I3DDiagramArea)__RetVal;
        }

        public virtual unsafe CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical GetSP3DCoordinateSystem()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DCoordinateSystem", GetSP3DCoordinateSystem35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemSpherical,CalteVik::I3DCoordinateSystemSpherical>", __Args);
            return (CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical)__RetVal;
        }

        public virtual unsafe CSmartPtr_CScale_IScale GetSPScale(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "GetSPScale", GetSPScale36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CScale_IScale), "CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>", __Args);
            return (CSmartPtr_CScale_IScale)__RetVal;
        }

        public virtual unsafe CSmartPtr_C3DGridCartesian_I3DGridCartesian GetSP3DGrid(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "GetSP3DGrid", GetSP3DGrid37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DGridCartesian_I3DGridCartesian), "CalteVik::CSmartPtr<CalteVik::C3DGridCartesian,CalteVik::I3DGridCartesian>", __Args);
            return (CSmartPtr_C3DGridCartesian_I3DGridCartesian)__RetVal;
        }

        public virtual unsafe CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "GetSPAxisLabel", GetSPAxisLabel38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAxisLabel_IAxisLabel), "CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>", __Args);
            return (CSmartPtr_CAxisLabel_IAxisLabel)__RetVal;
        }

        public virtual unsafe CSmartPtr_CLabelFormatter_ILabelFormatter GetSPLabelFormatter(FacScaleOrientation3D eScaleOrientation3D)
        {
            object[] __Args = new object[] { eScaleOrientation3D };
            object __RetVal = CallNative(Reference, "GetSPLabelFormatter", GetSPLabelFormatter39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatter_ILabelFormatter), "CalteVik::CSmartPtr<CalteVik::CLabelFormatter,CalteVik::ILabelFormatter>", __Args);
            return (CSmartPtr_CLabelFormatter_ILabelFormatter)__RetVal;
        }

        public virtual unsafe CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPTitleRectangle", GetSPTitleRectangle40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CTextRectangle_ITextRectangle), "CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>", __Args);
            return (CSmartPtr_CTextRectangle_ITextRectangle)__RetVal;
        }
    }
}
