using System;
using DordeNia;
namespace DordeNia
{
/// <summary>
/// Managed wrapper around a native CalteVik.IFacLegend pointer, laid out like CIFacMarker. It holds
/// a raw Reference plus private signature lists, one per wrapped call, with parameter types in
/// declaration order.
/// </summary>
public class CIFacLegend : CWrapperHelper, IFacLegend 
{
	 unsafe public global::CalteVik.IFacLegend* Reference;
	 /// <summary>
	 /// Leaves Reference null until SetIFReference supplies a pointer.
	 /// </summary>
	 unsafe public CIFacLegend():base() 
	{
		Reference = null;
	}
	 /// <summary>
	 /// Cast with no type check. The IntPtr must already point at a CalteVik.IFacLegend.
	 /// </summary>
	 unsafe public CIFacLegend(System.IntPtr Arg):base() 
	{
		Reference = ( global::CalteVik.IFacLegend*)Arg;
	}
	 unsafe public CIFacLegend( global::CalteVik.IFacLegend* Arg):base() 
	{
		Reference = Arg;
	}
	unsafe public void SetIFReference( global::CalteVik.IFacLegend* Arg)
	{
		Reference = Arg;
	}
	 System.Collections.Generic.List<string> BaseObject0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetChartId1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetChartId2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetHorizontalPosition3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLegendHorizontalPosition");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetHorizontalPosition4_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetVerticalPosition5_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLegendVerticalPosition");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetVerticalPosition6_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetVisible7_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetVisible8_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> IsVisible9_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendTitle10_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendTitle11_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendChartIds12_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Vector elements are spelled "char const *" with spaces, while single ids elsewhere are
		// "char*". Each spelling is kept as its native declaration gives it.
		ListStr.Add("std::vector<char const *,std::allocator<char const *> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendChartIds13_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The getter lists the same vector type as its setter. The scalar getters in this class
		// list nothing.
		ListStr.Add("std::vector<char const *,std::allocator<char const *> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendObjectTypes14_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Inside the template the enum is written with the "enum" keyword. Plain enum parameters
		// elsewhere use the bare scoped name, and the two forms are different strings.
		ListStr.Add("std::vector<enum CalteVik::IFacadeTypes::FacLegendObjectType,std::allocator<enum CalteVik::IFacadeTypes::FacLegendObjectType> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendObjectTypes15_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::vector<enum CalteVik::IFacadeTypes::FacLegendObjectType,std::allocator<enum CalteVik::IFacadeTypes::FacLegendObjectType> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendObjectOrderRule16_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLegendObjectOrderRule");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendObjectOrderRule17_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetHistogramFillStyleTexts18_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// A vector of wide strings, with each element type written out in full, allocator
		// included. Consecutive closing brackets are separated by a space.
		ListStr.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetHistogramFillStyleTexts19_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetHistogramEdgeStyleTexts20_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetHistogramEdgeStyleTexts21_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetColumnCount22_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The parameter is "unsigned int", so the native call has no way to receive a negative
		// column count.
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetColumnCount23_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMaxWidthShare24_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("double");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMaxWidthShare25_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMaxHeightShare26_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("double");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMaxHeightShare27_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetEntryMinTextWidth28_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// CalteVik::CQuantity is listed without a pointer or reference marker, so the native
		// parameter is taken by value.
		ListStr.Add("CalteVik::CQuantity");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetEntryMinTextWidth29_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMinIconSize30_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CQuantity");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMinIconSize31_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPLegend32_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPLegendLayoutCell33_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
};
}
