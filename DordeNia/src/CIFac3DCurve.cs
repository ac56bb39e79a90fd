using System;
using System.Windows.Forms;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
    /// <summary>
    /// .NET compatible wrapper class for CalteVik::IFac3DCurve class.
    /// </summary>
    public class CIFac3DCurve: CWrapperHelper, IFac3DCurve {
        /// <summary>
        /// Raw pointer to the native curve that every wrapped call goes through. Nothing in this
        /// class frees it or takes a reference on it, so the native object has to stay alive for as
        /// long as this wrapper uses it.
        /// </summary>
        public unsafe CalteVik.IFac3DCurve* Reference;

        public unsafe CIFac3DCurve() : base() {
            // Null marks a wrapper that is not bound to a native curve yet; SetIFReference binds
            // it later.
            Reference = null;
        }

        /// <summary>
        /// This overload and the pointer overload leave out ": base()", but C# still runs the
        /// parameterless CWrapperHelper constructor first. All three constructors therefore set up
        /// the base class the same way.
        /// </summary>
        public unsafe CIFac3DCurve(IntPtr Arg) {
            // The handle is cast without any check. IntPtr.Zero gives a null Reference, and a
            // handle to some other native type is accepted without complaint.
            Reference = (CalteVik.IFac3DCurve*)Arg.ToPointer();
        }

        public unsafe CIFac3DCurve(CalteVik.IFac3DCurve* Arg) {
            // The pointer is stored exactly as given; no copy is made and no reference count is
            // taken here.
            Reference = Arg;
        }

        public unsafe void SetIFReference(CalteVik.IFac3DCurve* Arg) {
            // Replaces the current binding and does not release the previous pointer. Passing null
            // unbinds the wrapper.
            Reference = Arg;
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::operator void*
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> BaseObject0_Signature() {
            // Each *_Signature method returns the native parameter types of one wrapped call, in
            // declaration order. An empty list means the call takes no parameters. A new list is
            // built on every call, so a caller may change the result without affecting later
            // calls. The number in each name counts the wrapped calls in order and keeps overloads
            // apart.
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::operator[]
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> Data1_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::operator()
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> TripleData2_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetChartId
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetChartId3_Signature() {
            // The chart id is recorded as a narrow "char*" string, unlike the legend title, which
            // is a wide string.
            return new List<string> {"char*"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetChartId
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetChartId4_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetVisible
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetVisible5_Signature() {
            return new List<string> {"bool"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetVisible
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetVisible6_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::IsVisible
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> IsVisible7_Signature() {
            // Same empty list as GetVisible. Return types are never recorded, so these two calls
            // differ only by name and number.
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetLegendTitle
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetLegendTitle8_Signature() {
            // This is std::wstring written out in full. On Windows wchar_t is 16 bits wide, the
            // same width as a .NET char.
            return new List<string> {"std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetLegendTitle
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetLegendTitle9_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetStyleIndex
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetStyleIndex10_Signature() {
            // A plain signed int, so the style index can hold negative values, unlike the unsigned
            // cell positions of the spherical chart.
            return new List<string> {"int"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetStyleIndex
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetStyleIndex11_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetPhysicalValueRange
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetPhysicalValueRange12_Signature() {
            // The two doubles are listed in native parameter order. They share one type, so a swap
            // would go unnoticed by any comparison of type names.
            return new List<string> {"double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetPhysicalValueRange
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetPhysicalValueRange13_Signature() {
            // Same list as the setter. The strings carry no reference or pointer mark, so they
            // cannot show whether these doubles are inputs or outputs.
            return new List<string> {"double", "double"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetCoordinateType
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetCoordinateType14_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacCoordinateType"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetCoordinateType
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetCoordinateType15_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetScaleTypes
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetScaleTypes16_Signature() {
            // Three FacScaleType entries, one per native parameter. Because all three share a
            // type, only their position ties each entry to its parameter, and the order must
            // follow the native declaration.
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleType", "CalteVik::IFacadeTypes::FacScaleType", "CalteVik::IFacadeTypes::FacScaleType"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetScaleTypes
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetScaleTypes17_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacScaleType", "CalteVik::IFacadeTypes::FacScaleType", "CalteVik::IFacadeTypes::FacScaleType"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetLineColorMode
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetLineColorMode18_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::Fac3DCurveColorMode"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetLineColorMode
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetLineColorMode19_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetSymbolColorMode
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetSymbolColorMode20_Signature() {
            // Two Fac3DCurveColorMode entries of the same type; as with the scale types, only
            // position tells them apart.
            return new List<string> {"CalteVik::IFacadeTypes::Fac3DCurveColorMode", "CalteVik::IFacadeTypes::Fac3DCurveColorMode"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSymbolColorMode
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSymbolColorMode21_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::Fac3DCurveColorMode", "CalteVik::IFacadeTypes::Fac3DCurveColorMode"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetCurveColorSource
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetCurveColorSource22_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::Fac3DCurveColorSource"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetCurveColorSource
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetCurveColorSource23_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetSymbolColorAlpha
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetSymbolColorAlpha24_Signature() {
            // Two floats, not doubles like the value range. A list that said "double" here would
            // no longer match the native call.
            return new List<string> {"float", "float"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSymbolColorAlpha
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSymbolColorAlpha25_Signature() {
            return new List<string> {"float", "float"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetSymbolType
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetSymbolType26_Signature() {
            return new List<string> {"CalteVik::IFacadeTypes::FacSymbolType"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSymbolType
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSymbolType27_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetSymbolSize
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetSymbolSize28_Signature() {
            // CQuantity is recorded as one entry under its full native name.
            return new List<string> {"CalteVik::CQuantity"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSymbolSize
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSymbolSize29_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::SetUseColorAutoScale
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> SetUseColorAutoScale30_Signature() {
            return new List<string> {"bool"};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetUseColorAutoScale
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetUseColorAutoScale31_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::TriggerColorAutoScale
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> TriggerColorAutoScale32_Signature() {
            // Triggering takes no parameters. Any result comes back as a return value, which the
            // list does not record.
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSP3DCurve
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSP3DCurve33_Signature() {
            // The GetSP* accessors of the curve all record an empty list, so only the method name
            // and number identify each one.
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSPColorPalette
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPColorPalette34_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSPSymbolResource
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPSymbolResource35_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSPLineStyleResource
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPLineStyleResource36_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSPSymbolBorderStyleResource
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPSymbolBorderStyleResource37_Signature() {
            return new List<string> {};
        }

        /// <summary>
        /// Inner method to check the validity of a IFac3DCurve::GetSPSymbolFillStyleResource
        /// <para> Time complexity of method is constant, </para> 
        /// <para>i.e. O(1) . </para> 
        /// </summary>
        private List<string> GetSPSymbolFillStyleResource38_Signature() {
            return new List<string> {};
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe IFacData Data()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "Data", Data1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacData), "CalteVik::IFacData*", __Args);
            return (IFacData)__RetVal;
        }

        public virtual unsafe IFacTripleData TripleData()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "TripleData", TripleData2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacTripleData), "CalteVik::IFacTripleData*", __Args);
            return (IFacTripleData)__RetVal;
        }

        public virtual unsafe bool SetChartId(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetChartId", SetChartId3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetChartId()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetChartId", GetChartId4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetVisible", SetVisible5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetVisible", GetVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool IsVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "IsVisible", IsVisible7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetLegendTitle(ref string wsLegendTitle)
        {
            object[] __Args = new object[] { wsLegendTitle };
            CallNative(Reference, "SetLegendTitle", SetLegendTitle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsLegendTitle = (string)__Args[0];
        }

        public virtual unsafe string GetLegendTitle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLegendTitle", GetLegendTitle9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetStyleIndex(int iStyleIndex)
        {
            object[] __Args = new object[] { iStyleIndex };
            object __RetVal = CallNative(Reference, "SetStyleIndex", SetStyleIndex10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe int GetStyleIndex()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetStyleIndex", GetStyleIndex11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        public virtual unsafe bool SetPhysicalValueRange(double dMin, double dMax)
        {
            object[] __Args = new object[] { dMin, dMax };
            object __RetVal = CallNative(Reference, "SetPhysicalValueRange", SetPhysicalValueRange12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetPhysicalValueRange(ref double dMin, ref double dMax)
        {
            object[] __Args = new object[] { dMin, dMax };
            object __RetVal = CallNative(Reference, "GetPhysicalValueRange", GetPhysicalValueRange13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dMin = (double)__Args[0]; dMax = (double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetCoordinateType(FacCoordinateType eCoordinateType)
        {
            object[] __Args = new object[] { eCoordinateType };
            object __RetVal = CallNative(Reference, "SetCoordinateType", SetCoordinateType14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe FacCoordinateType GetCoordinateType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCoordinateType", GetCoordinateType15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacCoordinateType), "CalteVik::IFacadeTypes::FacCoordinateType", __Args);
            return (FacCoordinateType)__RetVal;
        }

        public virtual unsafe bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1, FacScaleType eFacScaleType2)
        {
            object[] __Args = new object[] { eFacScaleType0, eFacScaleType1, eFacScaleType2 };
            object __RetVal = CallNative(Reference, "SetScaleTypes", SetScaleTypes16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1, ref FacScaleType eFacScaleType2)
        {
            object[] __Args = new object[] { eFacScaleType0, eFacScaleType1, eFacScaleType2 };
            CallNative(Reference, "GetScaleTypes", GetScaleTypes17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            eFacScaleType0 = (FacScaleType)__Args[0]; eFacScaleType1 = (FacScaleType)__Args[1]; eFacScaleType2 = (FacScaleType)__Args[2];
        }

        public virtual unsafe void SetLineColorMode(Fac3DCurveColorMode eFacLineColorMode)
        {
            object[] __Args = new object[] { eFacLineColorMode };
            CallNative(Reference, "SetLineColorMode", SetLineColorMode18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe Fac3DCurveColorMode GetLineColorMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLineColorMode", GetLineColorMode19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Fac3DCurveColorMode), "CalteVik::IFacadeTypes::Fac3DCurveColorMode", __Args);
            return (Fac3DCurveColorMode)__RetVal;
        }

        public virtual unsafe void SetSymbolColorMode(Fac3DCurveColorMode eFacBorderColorMode, Fac3DCurveColorMode eFacFillColorMode)
        {
            object[] __Args = new object[] { eFacBorderColorMode, eFacFillColorMode };
            CallNative(Reference, "SetSymbolColorMode", SetSymbolColorMode20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetSymbolColorMode(ref Fac3DCurveColorMode eFacBorderColorMode, ref Fac3DCurveColorMode eFacFillColorMode)
        {
            object[] __Args = new object[] { eFacBorderColorMode, eFacFillColorMode };
            CallNative(Reference, "GetSymbolColorMode", GetSymbolColorMode21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            eFacBorderColorMode = (Fac3DCurveColorMode)__Args[0]; eFacFillColorMode = (Fac3DCurveColorMode)__Args[1];
        }

        public virtual unsafe void SetCurveColorSource(Fac3DCurveColorSource eFacCurveColorSource)
        {
            object[] __Args = new object[] { eFacCurveColorSource };
            CallNative(Reference, "SetCurveColorSource", SetCurveColorSource22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe Fac3DCurveColorSource GetCurveColorSource()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCurveColorSource", GetCurveColorSource23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Fac3DCurveColorSource), "CalteVik::IFacadeTypes::Fac3DCurveColorSource", __Args);
            return (Fac3DCurveColorSource)__RetVal;
        }

        public virtual unsafe void SetSymbolColorAlpha(float fBorderAlpha, float fFillAlpha)
        {
            object[] __Args = new object[] { fBorderAlpha, fFillAlpha };
            CallNative(Reference, "SetSymbolColorAlpha", SetSymbolColorAlpha24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetSymbolColorAlpha(ref float fBorderAlpha, ref float fFillAlpha)
        {
            object[] __Args = new object[] { fBorderAlpha, fFillAlpha };
            CallNative(Reference, "GetSymbolColorAlpha", GetSymbolColorAlpha25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            fBorderAlpha = (float)__Args[0]; fFillAlpha = (float)__Args[1];
        }

        public virtual unsafe bool SetSymbolType(FacSymbolType eSymbolType)
        {
            object[] __Args = new object[] { eSymbolType };
            object __RetVal = CallNative(Reference, "SetSymbolType", SetSymbolType26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe FacSymbolType GetSymbolType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSymbolType", GetSymbolType27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacSymbolType), "CalteVik::IFacadeTypes::FacSymbolType", __Args);
            return (FacSymbolType)__RetVal;
        }

        public virtual unsafe void SetSymbolSize(ref CQuantity SymbolSize)
        {
            object[] __Args = new object[] { SymbolSize };
            CallNative(Reference, "SetSymbolSize", SetSymbolSize28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            SymbolSize = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetSymbolSize()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSymbolSize", GetSymbolSize29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetUseColorAutoScale(bool bUseColorAutoScale)
        {
            object[] __Args = new object[] { bUseColorAutoScale };
            CallNative(Reference, "SetUseColorAutoScale", SetUseColorAutoScale30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetUseColorAutoScale()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUseColorAutoScale", GetUseColorAutoScale31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void TriggerColorAutoScale()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "TriggerColorAutoScale", TriggerColorAutoScale32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe CSmartPtr_C3DCurve_I3DCurve GetSP3DCurve()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DCurve", GetSP3DCurve33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCurve_I3DCurve), "CalteVik::CSmartPtr<CalteVik::C3DCurve,CalteVik::I3DCurve>", __Args);
            return (CSmartPtr_C3DCurve_I3DCurve)__RetVal;
        }

        public virtual unsafe CSmartPtr_CColorPalette_IColorPalette GetSPColorPalette()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPColorPalette", GetSPColorPalette34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CColorPalette_IColorPalette), "CalteVik::CSmartPtr<CalteVik::CColorPalette,CalteVik::IColorPalette>", __Args);
            return (CSmartPtr_CColorPalette_IColorPalette)__RetVal;
        }

        public virtual unsafe CSmartPtr_CSymbolResource_ISymbolResource GetSPSymbolResource()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPSymbolResource", GetSPSymbolResource35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CSymbolResource_ISymbolResource), "CalteVik::CSmartPtr<CalteVik::CSymbolResource,CalteVik::ISymbolResource>", __Args);
            return (CSmartPtr_CSymbolResource_ISymbolResource)__RetVal;
        }

        public virtual unsafe CSmartPtr_CStyleResource_IStyleResource GetSPLineStyleResource()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPLineStyleResource", GetSPLineStyleResource36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResource_IStyleResource), "CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>", __Args);
            return (CSmartPtr_CStyleResource_IStyleResource)__RetVal;
        }

        public virtual unsafe CSmartPtr_CStyleResource_IStyleResource GetSPSymbolBorderStyleResource()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPSymbolBorderStyleResource", GetSPSymbolBorderStyleResource37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResource_IStyleResource), "CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>", __Args);
            return (CSmartPtr_CStyleResource_IStyleResource)__RetVal;
        }

        public virtual unsafe CSmartPtr_CStyleResource_IStyleResource GetSPSymbolFillStyleResource()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPSymbolFillStyleResource", GetSPSymbolFillStyleResource38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResource_IStyleResource), "CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>", __Args);
            return (CSmartPtr_CStyleResource_IStyleResource)__RetVal;
        }
    }
}
