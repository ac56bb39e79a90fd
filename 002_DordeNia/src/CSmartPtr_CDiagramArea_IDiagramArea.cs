namespace DordeNia
{
/// <summary>
/// Laid out like the polar coordinate system smart pointer wrapper, with CDiagramArea and
/// IDiagramArea in place of the polar types. Reference here is typed CalteVik.co.
/// </summary>
public class CSmartPtr_CDiagramArea_IDiagramArea : CIDiagramArea {
	 public unsafe CalteVik.co* Reference;
	/// <summary>
	/// Overload 0 lists the same types as Find6. Overload 1 adds one leading char* and lists the
	/// same types as Create5.
	/// </summary>
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea0_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea1_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("char*");
	 Signature.Add("CalteVik::CChartDisplay*");
	 return Signature; }
	/// <summary>
	/// Overload 2 takes a raw CPtr*, while overload 3 takes another CSmartPtr of the same two
	/// types.
	/// </summary>
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea2_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::CPtr*");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea3_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::CSmartPtr<CalteVik::CDiagramArea,CalteVik::IDiagramArea>");
	 return Signature; }
	private System.Collections.Generic.List<string>CSmartPtr_CDiagramArea_IDiagramArea4_Signature() {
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
