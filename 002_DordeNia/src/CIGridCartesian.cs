using System;
using System.Collections.Generic;
namespace DordeNia
{
/// <summary>
/// Wraps a raw pointer to a native grid. Each _Signature method lists the parameter types of one
/// native call, in call order. An empty list means the call takes no arguments.
/// </summary>
public class CIGridCartesian : CWrapperHelper, IGridCartesian
{
public unsafe CalteVik.IGridCartesian* Reference;
/// <summary>
/// Starts with no native grid attached. SetIFReference can attach one later.
/// </summary>
public unsafe CIGridCartesian() : base()
{
try
{
// If this throws, the base part is disposed before the exception is rethrown, so a half-built
// wrapper does not keep what the base constructor set up.
Reference = null;
}
catch(Exception)
{
base.Dispose(true);
throw;
}
}
/// <summary>
/// The address is cast as is. Nothing checks that it is non-null or that it points to an
/// IGridCartesian.
/// </summary>
public unsafe CIGridCartesian(System.IntPtr Arg) : base()
{
try
{
Reference = (CalteVik.IGridCartesian*)Arg.ToPointer();
}
catch(Exception)
{
base.Dispose(true);
throw;
}
}
public unsafe CIGridCartesian(CalteVik.IGridCartesian* Arg) : base()
{
try
{
Reference = Arg;
}
catch(Exception)
{
base.Dispose(true);
throw;
}
}
/// <summary>
/// Only the pointer is replaced. Nothing is done with the one held before.
/// </summary>
public unsafe void SetIFReference(CalteVik.IGridCartesian* Arg)
{
Reference = Arg;
}
private List<string> BaseObject0_Signature()
{
return new List<string>();
}
private List<string> ContextGroup1_Signature()
{
return new List<string>();
}
private List<string> DisplayObject2_Signature()
{
return new List<string>();
}
private List<string> SetLineStyle3_Signature()
{
// A new list is built on every call, so a caller can change the result without affecting later
// calls.
List<string> buffer0 = new List<string>();
// The grid type comes first, so a style is set separately for each kind of grid. The getter takes
// the same grid type alone.
buffer0.Add("CalteVik::ICoreTypes::GridType");
buffer0.Add("char*");
return buffer0;
}
private List<string> GetLineStyle4_Signature()
{
List<string> buffer1 = new List<string>();
buffer1.Add("CalteVik::ICoreTypes::GridType");
return buffer1;
}
private List<string> SetDivisionCount5_Signature()
{
List<string> buffer2 = new List<string>();
buffer2.Add("int");
return buffer2;
}
private List<string> GetDivisionCount6_Signature()
{
return new List<string>();
}
private List<string> SetPerDivisionSpan7_Signature()
{
List<string> buffer3 = new List<string>();
buffer3.Add("double");
return buffer3;
}
private List<string> GetPerDivisionSpan8_Signature()
{
return new List<string>();
}
private List<string> SetGridScalingMode9_Signature()
{
List<string> buffer4 = new List<string>();
buffer4.Add("char*");
return buffer4;
}
private List<string> GetGridScalingMode10_Signature()
{
return new List<string>();
}
private List<string> GetGridScalingModes11_Signature()
{
List<string> buffer5 = new List<string>();
// Although this is a getter, it lists a vector of C strings, so the native call receives the
// vector as an argument.
buffer5.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer5;
}
private List<string> SetGridDivisionMode12_Signature()
{
List<string> buffer6 = new List<string>();
buffer6.Add("CalteVik::IGridCartesian::GridDivisionMode");
return buffer6;
}
private List<string> GetGridDivisionMode13_Signature()
{
return new List<string>();
}
private List<string> SetReferenceValue14_Signature()
{
List<string> buffer7 = new List<string>();
buffer7.Add("double");
return buffer7;
}
private List<string> GetReferenceValue15_Signature()
{
return new List<string>();
}
private List<string> SetGridVisible16_Signature()
{
List<string> buffer8 = new List<string>();
// Visibility is kept per grid type, with the grid type first and the flag second.
buffer8.Add("CalteVik::ICoreTypes::GridType");
buffer8.Add("bool");
return buffer8;
}
private List<string> GetGridVisible17_Signature()
{
List<string> buffer9 = new List<string>();
buffer9.Add("CalteVik::ICoreTypes::GridType");
return buffer9;
}
private List<string> SetCoordinateSystem18_Signature()
{
List<string> buffer10 = new List<string>();
// The string comes before the int, and the native call expects them in that order.
buffer10.Add("char*");
buffer10.Add("int");
return buffer10;
}
private List<string> GetCoordinateSystem19_Signature()
{
return new List<string>();
}
private List<string> GetScaleIndex20_Signature()
{
return new List<string>();
}
private List<string> SetMinorDivisionCount21_Signature()
{
List<string> buffer11 = new List<string>();
buffer11.Add("int");
return buffer11;
}
private List<string> GetMinorDivisionCount22_Signature()
{
return new List<string>();
}
private List<string> SetUserDefinedData23_Signature()
{
List<string> buffer12 = new List<string>();
buffer12.Add("CalteVik::ICoreTypes::GridType");
buffer12.Add("char*");
return buffer12;
}
private List<string> GetUserDefinedData24_Signature()
{
List<string> buffer13 = new List<string>();
buffer13.Add("CalteVik::ICoreTypes::GridType");
return buffer13;
}
private List<string> SetHideOverlappingElementsOfGrid25_Signature()
{
List<string> buffer14 = new List<string>();
buffer14.Add("char*");
return buffer14;
}
private List<string> GetHideOverlappingElementsOfGrid26_Signature()
{
return new List<string>();
}
private List<string> SetHideOverlappingElementsOfSecondGrid27_Signature()
{
List<string> buffer15 = new List<string>();
buffer15.Add("char*");
return buffer15;
}
private List<string> GetHideOverlappingElementsOfSecondGrid28_Signature()
{
return new List<string>();
}
private List<string> SetAxisLabel29_Signature()
{
List<string> buffer16 = new List<string>();
buffer16.Add("char*");
return buffer16;
}
private List<string> GetAxisLabel30_Signature()
{
return new List<string>();
}
private List<string> SetAllowHideLabels31_Signature()
{
List<string> buffer17 = new List<string>();
buffer17.Add("bool");
return buffer17;
}
private List<string> GetAllowHideLabels32_Signature()
{
return new List<string>();
}
private List<string> SetMarkedLineCount33_Signature()
{
List<string> buffer18 = new List<string>();
buffer18.Add("int");
return buffer18;
}
private List<string> GetMarkedLineCount34_Signature()
{
return new List<string>();
}
private List<string> SetMarkedLineStyles35_Signature()
{
List<string> buffer19 = new List<string>();
// The marked-line setters and getters all list one vector argument. Style and value lists cross
// over as vectors of C strings or doubles.
buffer19.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer19;
}
private List<string> GetMarkedLineStyles36_Signature()
{
List<string> buffer20 = new List<string>();
buffer20.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer20;
}
private List<string> GetMarkedLineCurrentStyles37_Signature()
{
List<string> buffer21 = new List<string>();
buffer21.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer21;
}
private List<string> SetMarkedLineValues38_Signature()
{
List<string> buffer22 = new List<string>();
buffer22.Add("std::vector<double,std::allocator<double> >");
return buffer22;
}
private List<string> GetMarkedLineValues39_Signature()
{
List<string> buffer23 = new List<string>();
buffer23.Add("std::vector<double,std::allocator<double> >");
return buffer23;
}
private List<string> GetMarkedLineCurrentValues40_Signature()
{
List<string> buffer24 = new List<string>();
buffer24.Add("std::vector<double,std::allocator<double> >");
return buffer24;
}
private List<string> SetMarkedLineVisible41_Signature()
{
List<string> buffer25 = new List<string>();
// The int comes before the flag. The matching getter takes the same int alone.
buffer25.Add("int");
buffer25.Add("bool");
return buffer25;
}
private List<string> GetMarkedLineVisible42_Signature()
{
List<string> buffer26 = new List<string>();
buffer26.Add("int");
return buffer26;
}
private List<string> SetMarkedLineLabelVisible43_Signature()
{
List<string> buffer27 = new List<string>();
buffer27.Add("int");
buffer27.Add("bool");
return buffer27;
}
private List<string> GetMarkedLineLabelVisible44_Signature()
{
List<string> buffer28 = new List<string>();
buffer28.Add("int");
return buffer28;
}
private List<string> SetMarkedLineLabelColorFromLine45_Signature()
{
List<string> buffer29 = new List<string>();
buffer29.Add("bool");
return buffer29;
}
private List<string> GetMarkedLineLabelColorFromLine46_Signature()
{
return new List<string>();
}
private List<string> SetMarkedLineLabelStyles47_Signature()
{
List<string> buffer30 = new List<string>();
buffer30.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer30;
}
private List<string> GetMarkedLineLabelStyles48_Signature()
{
List<string> buffer31 = new List<string>();
buffer31.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer31;
}
private List<string> GetMarkedLineLabelCurrentStyles49_Signature()
{
List<string> buffer32 = new List<string>();
buffer32.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer32;
}
private List<string> SetMarkedLineLabelFonts50_Signature()
{
List<string> buffer33 = new List<string>();
buffer33.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer33;
}
private List<string> GetMarkedLineLabelFonts51_Signature()
{
List<string> buffer34 = new List<string>();
buffer34.Add("std::vector<char const *,std::allocator<char const *> >");
return buffer34;
}
private List<string> SetMarkedLineLabelAddOffsets52_Signature()
{
List<string> buffer35 = new List<string>();
// Offsets are passed as CQuantity values, not doubles, unlike SetReferenceValue14 and
// SetPerDivisionSpan7.
buffer35.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
return buffer35;
}
private List<string> GetMarkedLineLabelAddOffsets53_Signature()
{
List<string> buffer36 = new List<string>();
buffer36.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
return buffer36;
}
private List<string> SetLineDistanceMin54_Signature()
{
List<string> buffer37 = new List<string>();
buffer37.Add("CalteVik::CQuantity");
return buffer37;
}
private List<string> GetLineDistanceMin55_Signature()
{
return new List<string>();
}
private List<string> SetPrefLineDistanceMajor56_Signature()
{
List<string> buffer38 = new List<string>();
buffer38.Add("CalteVik::CQuantity");
return buffer38;
}
private List<string> GetPrefLineDistanceMajor57_Signature()
{
return new List<string>();
}
private List<string> SetModuloValue58_Signature()
{
List<string> buffer39 = new List<string>();
// This takes float, not double, so values are narrowed to float on the native side.
buffer39.Add("float");
return buffer39;
}
private List<string> GetModuloValue59_Signature()
{
return new List<string>();
}
private List<string> SetGapLineStyle60_Signature()
{
List<string> buffer40 = new List<string>();
buffer40.Add("char*");
return buffer40;
}
private List<string> GetGapLineStyle61_Signature()
{
return new List<string>();
}
private List<string> SetGapFillStyle62_Signature()
{
List<string> buffer41 = new List<string>();
buffer41.Add("char*");
return buffer41;
}
private List<string> GetGapFillStyle63_Signature()
{
return new List<string>();
}
}
}
