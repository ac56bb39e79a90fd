namespace DordeNia
{
/// <summary>
/// Each private *_Signature method returns the native parameter type names of one wrapped member,
/// in call order. The numeric suffix numbers the members, and an empty list means the member takes
/// no parameters.
/// </summary>
public class CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar : CICoordinateSystemPolar {
	 public unsafe CalteVik.cn* Reference;
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar0_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	/// <summary>
	/// Overload 1 has one more leading char* than overload 0. Its list matches Create5, while
	/// overload 0 matches Find6.
	/// </summary>
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar1_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar2_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::CPtr*");
	 return Signature; }
	/// <summary>
	/// Overload 3 takes another smart pointer of the same type, while overload 2 takes a raw CPtr*.
	/// </summary>
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar3_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystemPolar,CalteVik::ICoordinateSystemPolar>");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CCoordinateSystemPolar_ICoordinateSystemPolar4_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>Create5_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	private System.Collections.Generic.List<string>Find6_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	private System.Collections.Generic.List<string>operator__ref7_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
}
}
