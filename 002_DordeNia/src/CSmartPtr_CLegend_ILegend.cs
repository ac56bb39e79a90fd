using DordeNia;
namespace DordeNia
{
/// <summary>
/// Entries 0 to 4 carry the class name, the C++ form for constructor overloads. Entry 4, with an
/// empty list, is the one taking no arguments. Create5 lists the same types as entry 1, and Find6
/// the same as entry 0.
/// </summary>
public class CSmartPtr_CLegend_ILegend : CILegend 
{
	 unsafe public global::CalteVik.df* Reference;
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CPtr*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Takes a smart pointer of exactly this template pair, so the types inside the angle
		// brackets are part of the name.
		ListStr.Add("CalteVik::CSmartPtr<CalteVik::CLegend,CalteVik::ILegend>");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CLegend_ILegend4_Signature()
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
