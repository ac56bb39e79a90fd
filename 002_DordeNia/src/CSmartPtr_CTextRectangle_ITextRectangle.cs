using DordeNia;
namespace DordeNia
{
/// <summary>
/// This wrapper has the same shape as the other smart-pointer wrappers. The five class-named
/// entries are constructor overloads, and entry 4, with an empty list, takes no arguments. Create5
/// mirrors entry 1, and Find6 mirrors entry 0.
/// </summary>
public class CSmartPtr_CTextRectangle_ITextRectangle : CITextRectangle 
{
	 unsafe public global::CalteVik.di* Reference;
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CPtr*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The copy-style entry names CTextRectangle and ITextRectangle in that order, matching the
		// class name.
		ListStr.Add("CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CTextRectangle_ITextRectangle4_Signature()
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
