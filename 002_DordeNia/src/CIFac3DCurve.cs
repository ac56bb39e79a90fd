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
    }
}
