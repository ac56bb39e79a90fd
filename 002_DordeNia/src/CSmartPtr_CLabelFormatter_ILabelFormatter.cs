using DordeNia;
namespace DordeNia
{
/// <summary>
/// Entries 0 to 4 are constructor overloads, named after the class as C++ does. Entry 4 takes
/// nothing. Create5 takes the same three types as entry 1, and Find6 the same two as entry 0.
/// </summary>
public class CSmartPtr_CLabelFormatter_ILabelFormatter : CILabelFormatter 
{
	 unsafe public global::CalteVik.dh* Reference;
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Entry 2 takes the base "CalteVik::CPtr*" rather than a pointer to the label formatter
		// type itself.
		ListStr.Add("CalteVik::CPtr*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CSmartPtr<CalteVik::CLabelFormatter,CalteVik::ILabelFormatter>");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLabelFormatter_ILabelFormatter4_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> Create5_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> Find6_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> operator__ref7_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
};
}
