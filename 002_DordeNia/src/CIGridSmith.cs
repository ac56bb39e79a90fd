using System;
namespace DordeNia
{
	/// <summary>
	/// Built like CICoordinateSystemSmith: Reference may be null, and SetIFReference replaces it
	/// without a check.
	/// </summary>
	public class CIGridSmith : CWrapperHelper, IGridSmith {
	 	 public unsafe CalteVik.IGridSmith* Reference;
		 public unsafe CIGridSmith() : base() {
			 bool Success = false;
			 try{
				 Reference = null;
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		 /// <summary>
		 /// IntPtr.Zero gives a null Reference.
		 /// </summary>
		 public unsafe CIGridSmith(System.IntPtr Arg) : base() {
			 bool Success = false;
			 try{
	 			 Reference = (CalteVik.IGridSmith*)Arg.ToPointer();
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		 public unsafe CIGridSmith(CalteVik.IGridSmith* Arg) : base() {
			 bool Success = false;
			 try{
				 Reference = Arg;
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		public unsafe void SetIFReference(CalteVik.IGridSmith* Arg){
			Reference = Arg;
		}
	 /// <summary>
	 /// The first three entries take no parameters. From index 3 on, the grid's own members come as
	 /// setter and getter pairs.
	 /// </summary>
	 private System.Collections.Generic.List<string>BaseObject0_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>ContextGroup1_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>DisplayObject2_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	/// <summary>
	/// Settings keyed by CalteVik::ICoreTypes::GridType take that key first, so line style,
	/// visibility and user data are held per grid type. Their getters take only the key.
	/// </summary>
	private System.Collections.Generic.List<string>SetLineStyle3_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::ICoreTypes::GridType");
	 Signature.Add("char*");
	 return Signature; }
	private System.Collections.Generic.List<string>GetLineStyle4_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::ICoreTypes::GridType");
	 return Signature; }
	/// <summary>
	/// SetDivisionCount and SetMinorDivisionCount take a plain int, and nothing in this class
	/// limits its range.
	/// </summary>
	private System.Collections.Generic.List<string>SetDivisionCount5_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 return Signature; }
	private System.Collections.Generic.List<string>GetDivisionCount6_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	/// <summary>
	/// Scaling mode, overlap hiding, axis label and bounding circle style are all set through a
	/// char* string rather than an enum or bool.
	/// </summary>
	private System.Collections.Generic.List<string>SetGridScalingMode7_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 return Signature; }
	private System.Collections.Generic.List<string>GetGridScalingMode8_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	/// <summary>
	/// This getter's signature lists a vector parameter. The caller passes a vector of the same
	/// element type rather than taking one as a return value.
	/// </summary>
	private System.Collections.Generic.List<string>GetGridScalingModes9_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	private System.Collections.Generic.List<string>SetGridVisible10_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::ICoreTypes::GridType");
	 Signature.Add("bool");
	 return Signature; }
	private System.Collections.Generic.List<string>GetGridVisible11_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::ICoreTypes::GridType");
	 return Signature; }
	/// <summary>
	/// SetCoordinateSystem takes a char* and an int. GetCoordinateSystem and GetScaleIndex take no
	/// parameters.
	/// </summary>
	private System.Collections.Generic.List<string>SetCoordinateSystem12_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 Signature.Add("int");
	 return Signature; }
	private System.Collections.Generic.List<string>GetCoordinateSystem13_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>GetScaleIndex14_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>SetMinorDivisionCount15_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMinorDivisionCount16_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>SetUserDefinedData17_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::ICoreTypes::GridType");
	 Signature.Add("char*");
	 return Signature; }
	private System.Collections.Generic.List<string>GetUserDefinedData18_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::ICoreTypes::GridType");
	 return Signature; }
	private System.Collections.Generic.List<string>SetHideOverlappingElementsOfGrid19_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 return Signature; }
	private System.Collections.Generic.List<string>GetHideOverlappingElementsOfGrid20_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>SetAxisLabel21_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 return Signature; }
	private System.Collections.Generic.List<string>GetAxisLabel22_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>SetAllowHideLabels23_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("bool");
	 return Signature; }
	private System.Collections.Generic.List<string>GetAllowHideLabels24_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>SetLineStyleBoundingCircle25_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("char*");
	 return Signature; }
	private System.Collections.Generic.List<string>GetLineStyleBoundingCircle26_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	/// <summary>
	/// The marked-line members pair up setters and getters over vectors of strings, doubles or
	/// CQuantity, plus flags set per line index.
	/// </summary>
	private System.Collections.Generic.List<string>SetMarkedLineCount27_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineCount28_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>SetMarkedLineStyles29_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	/// <summary>
	/// The Get and GetCurrent variants list the same vector type, so the signatures alone cannot
	/// tell them apart.
	/// </summary>
	private System.Collections.Generic.List<string>GetMarkedLineStyles30_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineCurrentStyles31_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	private System.Collections.Generic.List<string>SetMarkedLineValues32_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<double,std::allocator<double> >");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineValues33_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<double,std::allocator<double> >");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineCurrentValues34_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<double,std::allocator<double> >");
	 return Signature; }
	/// <summary>
	/// Per-line setters take the line index as an int, then the bool. The matching getters take
	/// only the index.
	/// </summary>
	private System.Collections.Generic.List<string>SetMarkedLineVisible35_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 Signature.Add("bool");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineVisible36_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 return Signature; }
	private System.Collections.Generic.List<string>SetMarkedLineLabelVisible37_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 Signature.Add("bool");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineLabelVisible38_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 return Signature; }
	private System.Collections.Generic.List<string>SetMarkedLineLabelColorFromLine39_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("bool");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineLabelColorFromLine40_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>SetMarkedLineLabelStyles41_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineLabelStyles42_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineLabelCurrentStyles43_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	private System.Collections.Generic.List<string>SetMarkedLineLabelFonts44_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineLabelFonts45_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	/// <summary>
	/// Label offsets use vectors of CalteVik::CQuantity, not the raw doubles used for marked-line
	/// values.
	/// </summary>
	private System.Collections.Generic.List<string>SetMarkedLineLabelAddOffsets46_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineLabelAddOffsets47_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	 return Signature; }
}
}
