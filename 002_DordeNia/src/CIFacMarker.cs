using System;
using DordeNia;
namespace DordeNia
{
/// <summary>
/// Managed wrapper around a native CalteVik.IFacMarker pointer. Each *_Signature method lists the
/// native parameter type names of one wrapped call, in declaration order. An empty list stands for
/// a call with no parameters.
/// </summary>
public class CIFacMarker : CWrapperHelper, IFacMarker 
{
	 /// <summary>
	 /// Raw pointer to the native marker. Nothing in this class checks it, so it is only as valid
	 /// as the value passed in last.
	 /// </summary>
	 unsafe public global::CalteVik.IFacMarker* Reference;
	 /// <summary>
	 /// Leaves Reference null. SetIFReference must supply a pointer before anything dereferences
	 /// it.
	 /// </summary>
	 unsafe public CIFacMarker():base() 
	{
		Reference = null;
	}
	 /// <summary>
	 /// The IntPtr is cast with no type check, so it must already point at a CalteVik.IFacMarker.
	 /// Any other object would be read with the wrong layout.
	 /// </summary>
	 unsafe public CIFacMarker(System.IntPtr Arg):base() 
	{
		Reference = ( global::CalteVik.IFacMarker*)Arg;
	}
	 unsafe public CIFacMarker( global::CalteVik.IFacMarker* Arg):base() 
	{
		Reference = Arg;
	}
	/// <summary>
	/// Overwrites the stored pointer. The previous one is dropped without any call being made on
	/// it.
	/// </summary>
	unsafe public void SetIFReference( global::CalteVik.IFacMarker* Arg)
	{
		Reference = Arg;
	}
	 /// <summary>
	 /// The signature methods have no access modifier, so they are private and cannot be called
	 /// from outside this class.
	 /// </summary>
	 System.Collections.Generic.List<string> BaseObject0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> Data1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMarkerType2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Type names carry their full native scope. A shortened name would be a different string.
		ListStr.Add("CalteVik::IFacadeTypes::FacMarkerType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMarkerType3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetChartId4_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetChartId5_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetVisible6_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetVisible7_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> IsVisible8_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendTitle9_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The wide string type is written in its fully expanded template form, including the space
		// in "> >". Any change in spacing or wording gives a different string.
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendTitle10_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMarkerDragMode11_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacDragMode");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMarkerDragMode12_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetReferencedFacTraceId13_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetReferencedFacTraceId14_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetFollowXPoints15_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetFollowXPoints16_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetFollowYData17_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetFollowYData18_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetAxisTypes19_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacCoordinateType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetAxisTypes20_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetScaleTypes21_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Two parameters of the same type. Only their position tells them apart.
		ListStr.Add("CalteVik::IFacadeTypes::FacScaleType");
		ListStr.Add("CalteVik::IFacadeTypes::FacScaleType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetScaleTypes22_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Most getters here list nothing. This one lists the same types as its setter.
		ListStr.Add("CalteVik::IFacadeTypes::FacScaleType");
		ListStr.Add("CalteVik::IFacadeTypes::FacScaleType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetTakeColorsFromRefTrace23_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Three bool parameters, told apart by list position alone.
		ListStr.Add("bool");
		ListStr.Add("bool");
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetTakeColorsFromRefTrace24_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		ListStr.Add("bool");
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPMarkerExt25_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetSymbolType26_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSymbolType27_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetSymbolAlignment28_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolAlignment");
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolAlignment");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSymbolAlignment29_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolAlignment");
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolAlignment");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetSymbolTokenText30_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSymbolTokenText31_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetSymbolVisible32_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSymbolVisible33_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPHotSpotSymbol34_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetOutsideBehaviour35_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Four entries of one enum type. Reordering them yields an identical list, so a wrong
		// order cannot be seen from this list.
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetOutsideBehaviour36_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLineOrientation37_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLineOrientation");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLineOrientation38_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLineOrientation");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLineVisible39_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLineVisible40_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPHotSpotLine41_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetTextsCount42_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetTextsCount43_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetText44_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The index comes first, then the text. GetText45 lists the same pair in the same order.
		ListStr.Add("unsigned int");
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetText45_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetTextAlignment46_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The order is index, then horizontal, then vertical alignment. The two alignment enums
		// differ, so swapping them changes the list.
		ListStr.Add("unsigned int");
		ListStr.Add("CalteVik::IFacadeTypes::FacTextHorizontalAlignment");
		ListStr.Add("CalteVik::IFacadeTypes::FacTextVerticalAlignment");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetTextAlignment47_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		ListStr.Add("CalteVik::IFacadeTypes::FacTextHorizontalAlignment");
		ListStr.Add("CalteVik::IFacadeTypes::FacTextVerticalAlignment");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetTextVisible48_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetTextVisible49_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Only the index is listed here, while SetTextVisible48 lists the index and a bool.
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetTextBoxArrangeGroup50_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The index is "unsigned int" but the group value is a signed "int". The two spellings are
		// separate strings and must stay distinct.
		ListStr.Add("unsigned int");
		ListStr.Add("int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetTextBoxArrangeGroup51_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPHotSpotText52_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Takes the text index, unlike the other GetSPHotSpot* signatures, which list nothing.
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetRangeStyleIndex53_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// This is a signed "int", not the "unsigned int" used for text indices.
		ListStr.Add("int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetRangeStyleIndex54_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetRangeVisible55_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetRangeVisible56_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPHotSpotRange57_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
};
}
