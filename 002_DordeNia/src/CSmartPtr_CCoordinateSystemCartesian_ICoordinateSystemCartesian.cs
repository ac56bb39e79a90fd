using DordeNia;
namespace DordeNia
{
/// <summary>
/// This wrapper follows the same layout as the other smart-pointer wrappers. Entries 0 to 4 bear
/// the class name, the C++ form for constructors, and entry 4 is the one with no arguments. Create5
/// repeats the types of entry 1, and Find6 those of entry 0.
/// </summary>
public class CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian : CICoordinateSystemCartesian 
{
	 unsafe public global::CalteVik.dg* Reference;
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		ListStr.Add("char*");
		ListStr.Add("CalteVik::CChartDisplay*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::CPtr*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The template pair in the angle brackets must name this class's own types. A list copied
		// from another wrapper would describe a different call.
		ListStr.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystemCartesian,CalteVik::ICoordinateSystemCartesian>");
		return ListStr;
	}
	 System.Collections.Generic.List<string> CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian4_Signature()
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
