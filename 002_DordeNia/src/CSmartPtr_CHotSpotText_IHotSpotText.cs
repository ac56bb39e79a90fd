using System.Collections.Generic;
namespace DordeNia
{
/// <summary>
/// Wraps the native smart pointer to hotspot text. Overloads 0 to 4 list the native constructor
/// parameters.
/// </summary>
public class CSmartPtr_CHotSpotText_IHotSpotText : CIHotSpotText
{
public unsafe CalteVik.cd* Reference;
private List<string> CSmartPtr_CHotSpotText_IHotSpotText0_Signature()
{
List<string> buffer0 = new List<string>();
buffer0.Add("char*");
// Create5 lists the same types as overload 1, and Find6 lists the same types as overload 0.
buffer0.Add("CalteVik::CChartDisplay*");
return buffer0;
}
private List<string> CSmartPtr_CHotSpotText_IHotSpotText1_Signature()
{
List<string> buffer1 = new List<string>();
buffer1.Add("char*");
buffer1.Add("char*");
buffer1.Add("CalteVik::CChartDisplay*");
return buffer1;
}
private List<string> CSmartPtr_CHotSpotText_IHotSpotText2_Signature()
{
List<string> buffer2 = new List<string>();
// This overload takes a CPtr pointer, and overload 3 takes another smart pointer of the same kind.
buffer2.Add("CalteVik::CPtr*");
return buffer2;
}
private List<string> CSmartPtr_CHotSpotText_IHotSpotText3_Signature()
{
List<string> buffer3 = new List<string>();
buffer3.Add("CalteVik::CSmartPtr<CalteVik::CHotSpotText,CalteVik::IHotSpotText>");
return buffer3;
}
private List<string> CSmartPtr_CHotSpotText_IHotSpotText4_Signature()
{
return new List<string>();
}
private List<string> Create5_Signature()
{
List<string> buffer4 = new List<string>();
buffer4.Add("char*");
buffer4.Add("char*");
buffer4.Add("CalteVik::CChartDisplay*");
return buffer4;
}
private List<string> Find6_Signature()
{
List<string> buffer5 = new List<string>();
buffer5.Add("char*");
buffer5.Add("CalteVik::CChartDisplay*");
return buffer5;
}
private List<string> operator__ref7_Signature()
{
return new List<string>();
}
}
}
