/*
 * Wraps a pointer to a native CalteVik grid object and exposes the grid's members as virtual C#
 * methods. Each public method packs its arguments into an object array and pairs it with a list of
 * C++ parameter type names from a private *_Signature helper. It hands both to the inherited
 * CallNative, together with the native method name, its own MethodInfo and the managed and C++
 * return types, then casts the object that comes back. Methods with a ref list parameter put the
 * list into the array and copy entry 0 back after the call. Every call passes the current value of
 * Reference, so a constructor or SetIFReference must have set it to the intended object first.
 */
using System;
namespace DordeNia
{
	/// <summary>
	/// Built like CICoordinateSystemSmith: Reference may be null, and SetIFReference replaces it
	/// without a check.
	/// </summary>
	public class CIGridSmith : CWrapperHelper, IGridSmith {
	 	 /// <summary>
	 	 /// Raw native pointer rather than a managed handle: nothing in this class releases or
	 	 /// reference-counts the object behind it. It is public and writable, and each wrapper call
	 	 /// reads it afresh at call time.
	 	 /// </summary>
	 	 public unsafe CalteVik.IGridSmith* Reference;
		 /// <summary>
		 /// Leaves Reference null, so a pointer has to be supplied through SetIFReference before
		 /// the wrapper methods have a native object to pass to CallNative.
		 /// </summary>
		 public unsafe CIGridSmith() : base() {
			 // Success turns true only after every statement in the try block has run; if one of
			 // them throws, the finally block sees false.
			 bool Success = false;
			 try{
				 Reference = null;
				 Success = true;
			 }
			 finally {
				 // Runs only on the failure path. The exception leaves the constructor, so no
				 // caller receives this object and could dispose it; the base class's disposal
				 // therefore has to happen here.
				 if (!Success) base.Dispose(true);
			 }
		 }
		 /// <summary>
		 /// IntPtr.Zero gives a null Reference.
		 /// </summary>
		 public unsafe CIGridSmith(System.IntPtr Arg) : base() {
			 bool Success = false;
			 try{
	 			 // ToPointer returns the address held in Arg unchanged, and the cast only
	 			 // reinterprets it as a grid interface pointer; nothing checks that the address
	 			 // refers to one.
	 			 Reference = (CalteVik.IGridSmith*)Arg.ToPointer();
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		 /// <summary>
		 /// Stores the given pointer with no conversion, using the same try/finally shape as the
		 /// other constructors.
		 /// </summary>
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
		/// <summary>
		/// Callable at any time. Calls that already finished keep their results, while each later
		/// wrapper call passes the new pointer to CallNative.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IGridSmith* Arg){
			Reference = Arg;
		}
	 /// <summary>
	 /// The first three entries take no parameters. From index 3 on, the grid's own members come as
	 /// setter and getter pairs.
	 /// </summary>
	 private System.Collections.Generic.List<string>BaseObject0_Signature() {
	 // A new list is built on every call, so changing a returned list cannot affect later
	 // signatures. An empty list stands for a native method that takes no parameters.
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
	 // Entries are C++ type names in native parameter order. SetLineStyle fills its argument array
	 // as {eType, pStyleId}, which matches this list position by position.
	 Signature.Add("CalteVik::ICoreTypes::GridType");
	 Signature.Add("char*");
	 return Signature; }
	private System.Collections.Generic.List<string>GetLineStyle4_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 // Only the grid type key is listed, because GetLineStyle returns the style string instead of
	 // filling a parameter.
	 Signature.Add("CalteVik::ICoreTypes::GridType");
	 return Signature; }
	/// <summary>
	/// SetDivisionCount and SetMinorDivisionCount take a plain int, and nothing in this class
	/// limits its range.
	/// </summary>
	private System.Collections.Generic.List<string>SetDivisionCount5_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 // One entry for the single int argument. The getter's list below stays empty, since the count
	 // comes back as the return value.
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
	 // The type name is spelled out in full as the C++ template type, allocator included. On the
	 // C# side it pairs with a List<string> passed by ref.
	 Signature.Add("std::vector<char const *,std::allocator<char const *> >");
	 return Signature; }
	private System.Collections.Generic.List<string>SetGridVisible10_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 // Grid type first, then the visibility flag, in the same order SetGridVisible puts them into
	 // its argument array.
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
	 // Identifier string before index, matching the {pId, iIndex} array built in
	 // SetCoordinateSystem.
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
	 // Here the entry is bool, unlike the char* used by the overlap-hiding and axis-label setters.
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
	 // The marked-line count is an int. SetMarkedLineCount reports the native outcome as a bool,
	 // whereas SetDivisionCount returns nothing.
	 Signature.Add("int");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineCount28_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>SetMarkedLineStyles29_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 // Setters over vectors list the vector as their only parameter. The C# side sends the list by
	 // ref, so a different list can come back to the caller as well.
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
	 // The element type is double here, and the C# side uses List<double> in the same position.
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
	 // Index before flag: SetMarkedLineVisible(2, true) builds {2, true} against the list [int,
	 // bool].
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
	 // A single bool applies to all lines, with no index, unlike the per-line visibility setters
	 // above.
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
	 // On the C# side this entry pairs with a List<CQuantity> passed by ref.
	 Signature.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	 return Signature; }
	private System.Collections.Generic.List<string>GetMarkedLineLabelAddOffsets47_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	 return Signature; }

	/// <summary>
	/// BaseObject, ContextGroup and DisplayObject take no arguments and return smart-pointer
	/// wrapper types. The C++ template name travels to CallNative alongside the managed type.
	/// </summary>
	public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
	{
		// An empty array, matching the empty list from BaseObject0_Signature.
		object[] __Args = new object[] { };
		// Arguments in order: native pointer, native method name, parameter type names, this
		// method's own MethodInfo, managed return type, C++ return type name, and argument values.
		object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
		// A reference cast: if CallNative returns an object of another type, InvalidCastException
		// is thrown here, while null passes through as a null reference.
		return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
	}

	public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
		return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
	}

	public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
		return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
	}

	/// <summary>
	/// Trace: SetLineStyle(t, "s") builds {t, "s"}, sends it with the two-entry signature
	/// [GridType, char*], and unboxes the native bool result.
	/// </summary>
	public virtual unsafe bool SetLineStyle(GridType eType, string pStyleId)
	{
		object[] __Args = new object[] { eType, pStyleId };
		object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		// Unboxing a null result to bool throws NullReferenceException rather than yielding false.
		return (bool)__RetVal;
	}

	public virtual unsafe string GetLineStyle(GridType eType)
	{
		object[] __Args = new object[] { eType };
		// The native return is char* and is requested as a managed string; a null result stays
		// null after the cast.
		object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		return (string)__RetVal;
	}

	public virtual unsafe void SetDivisionCount(int iDivisionCount)
	{
		object[] __Args = new object[] { iDivisionCount };
		// The return type is void, so whatever CallNative returns is ignored.
		CallNative(Reference, "SetDivisionCount", SetDivisionCount5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	}

	public virtual unsafe int GetDivisionCount()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetDivisionCount", GetDivisionCount6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
		// Unboxing to int: a null result throws NullReferenceException, and a boxed value of any
		// other type throws InvalidCastException.
		return (int)__RetVal;
	}

	public virtual unsafe bool SetGridScalingMode(string pMode)
	{
		object[] __Args = new object[] { pMode };
		object __RetVal = CallNative(Reference, "SetGridScalingMode", SetGridScalingMode7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe string GetGridScalingMode()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetGridScalingMode", GetGridScalingMode8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		return (string)__RetVal;
	}

	/// <summary>
	/// Unlike the marked-line getters, this one reports an int rather than a bool; the modes
	/// themselves come back through the list.
	/// </summary>
	public virtual unsafe int GetGridScalingModes(ref System.Collections.Generic.List<string> modes)
	{
		// The list travels inside the argument array. CallNative receives the array object itself,
		// so it can work on the list or replace entry 0.
		object[] __Args = new object[] { modes };
		object __RetVal = CallNative(Reference, "GetGridScalingModes", GetGridScalingModes9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
		// Copies entry 0 back into the caller's variable. If the entry was replaced, the caller
		// now holds the new list; if not, the caller keeps the same list object, including any
		// changes made to it in place.
		modes = (System.Collections.Generic.List<string>)__Args[0];
		return (int)__RetVal;
	}

	public virtual unsafe void SetGridVisible(GridType eGridType, bool bVisible)
	{
		object[] __Args = new object[] { eGridType, bVisible };
		CallNative(Reference, "SetGridVisible", SetGridVisible10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	}

	public virtual unsafe bool GetGridVisible(GridType eGridType)
	{
		object[] __Args = new object[] { eGridType };
		object __RetVal = CallNative(Reference, "GetGridVisible", GetGridVisible11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	/// <summary>
	/// The string and the int are set together in one call but read back through two separate
	/// getters below.
	/// </summary>
	public virtual unsafe bool SetCoordinateSystem(string pId, int iIndex)
	{
		object[] __Args = new object[] { pId, iIndex };
		object __RetVal = CallNative(Reference, "SetCoordinateSystem", SetCoordinateSystem12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe string GetCoordinateSystem()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetCoordinateSystem", GetCoordinateSystem13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		return (string)__RetVal;
	}

	public virtual unsafe int GetScaleIndex()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetScaleIndex", GetScaleIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
		return (int)__RetVal;
	}

	public virtual unsafe void SetMinorDivisionCount(int iMinorDivisionCount)
	{
		object[] __Args = new object[] { iMinorDivisionCount };
		CallNative(Reference, "SetMinorDivisionCount", SetMinorDivisionCount15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	}

	public virtual unsafe int GetMinorDivisionCount()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetMinorDivisionCount", GetMinorDivisionCount16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
		return (int)__RetVal;
	}

	/// <summary>
	/// Keyed by grid type like SetLineStyle; pId goes into the array as is and is described as
	/// char* in the signature.
	/// </summary>
	public virtual unsafe bool SetUserDefinedData(GridType eGridType, string pId)
	{
		object[] __Args = new object[] { eGridType, pId };
		object __RetVal = CallNative(Reference, "SetUserDefinedData", SetUserDefinedData17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe string GetUserDefinedData(GridType eGridType)
	{
		object[] __Args = new object[] { eGridType };
		object __RetVal = CallNative(Reference, "GetUserDefinedData", GetUserDefinedData18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		return (string)__RetVal;
	}

	/// <summary>
	/// Takes a string rather than a bool, because its signature records char*; the matching getter
	/// returns a string as well.
	/// </summary>
	public virtual unsafe bool SetHideOverlappingElementsOfGrid(string pId)
	{
		object[] __Args = new object[] { pId };
		object __RetVal = CallNative(Reference, "SetHideOverlappingElementsOfGrid", SetHideOverlappingElementsOfGrid19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe string GetHideOverlappingElementsOfGrid()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetHideOverlappingElementsOfGrid", GetHideOverlappingElementsOfGrid20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		return (string)__RetVal;
	}

	public virtual unsafe bool SetAxisLabel(string pId)
	{
		object[] __Args = new object[] { pId };
		object __RetVal = CallNative(Reference, "SetAxisLabel", SetAxisLabel21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe string GetAxisLabel()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetAxisLabel", GetAxisLabel22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		return (string)__RetVal;
	}

	/// <summary>
	/// A void setter taking a bool; the getter below unboxes the native bool result.
	/// </summary>
	public virtual unsafe void SetAllowHideLabels(bool bAllowHideLabels)
	{
		object[] __Args = new object[] { bAllowHideLabels };
		CallNative(Reference, "SetAllowHideLabels", SetAllowHideLabels23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	}

	public virtual unsafe bool GetAllowHideLabels()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetAllowHideLabels", GetAllowHideLabels24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe bool SetLineStyleBoundingCircle(string pStyleId)
	{
		object[] __Args = new object[] { pStyleId };
		object __RetVal = CallNative(Reference, "SetLineStyleBoundingCircle", SetLineStyleBoundingCircle25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe string GetLineStyleBoundingCircle()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetLineStyleBoundingCircle", GetLineStyleBoundingCircle26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		return (string)__RetVal;
	}

	/// <summary>
	/// Nothing here limits iCount, so zero and negative values reach CallNative unchanged.
	/// </summary>
	public virtual unsafe bool SetMarkedLineCount(int iCount)
	{
		object[] __Args = new object[] { iCount };
		object __RetVal = CallNative(Reference, "SetMarkedLineCount", SetMarkedLineCount27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe int GetMarkedLineCount()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetMarkedLineCount", GetMarkedLineCount28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
		return (int)__RetVal;
	}

	/// <summary>
	/// A setter with a ref parameter: the list goes in, and after the call the caller's variable is
	/// overwritten with whatever entry 0 then holds.
	/// </summary>
	public virtual unsafe bool SetMarkedLineStyles(ref System.Collections.Generic.List<string> styles)
	{
		object[] __Args = new object[] { styles };
		object __RetVal = CallNative(Reference, "SetMarkedLineStyles", SetMarkedLineStyles29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		styles = (System.Collections.Generic.List<string>)__Args[0];
		return (bool)__RetVal;
	}

	/// <summary>
	/// Get and GetCurrent pass different native method names, so the method-name string is what
	/// separates them.
	/// </summary>
	public virtual unsafe bool GetMarkedLineStyles(ref System.Collections.Generic.List<string> styles)
	{
		object[] __Args = new object[] { styles };
		object __RetVal = CallNative(Reference, "GetMarkedLineStyles", GetMarkedLineStyles30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		styles = (System.Collections.Generic.List<string>)__Args[0];
		return (bool)__RetVal;
	}

	public virtual unsafe bool GetMarkedLineCurrentStyles(ref System.Collections.Generic.List<string> styles)
	{
		object[] __Args = new object[] { styles };
		object __RetVal = CallNative(Reference, "GetMarkedLineCurrentStyles", GetMarkedLineCurrentStyles31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		styles = (System.Collections.Generic.List<string>)__Args[0];
		return (bool)__RetVal;
	}

	/// <summary>
	/// Positions are doubles, and they come back through entry 0 in the same way as the string
	/// lists.
	/// </summary>
	public virtual unsafe bool SetMarkedLineValues(ref System.Collections.Generic.List<double> positions)
	{
		object[] __Args = new object[] { positions };
		object __RetVal = CallNative(Reference, "SetMarkedLineValues", SetMarkedLineValues32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		positions = (System.Collections.Generic.List<double>)__Args[0];
		return (bool)__RetVal;
	}

	/// <summary>
	/// Trace: a caller passes list p. After the call, p refers to whatever entry 0 holds, which is
	/// still p unless CallNative put another list there.
	/// </summary>
	public virtual unsafe bool GetMarkedLineValues(ref System.Collections.Generic.List<double> positions)
	{
		object[] __Args = new object[] { positions };
		object __RetVal = CallNative(Reference, "GetMarkedLineValues", GetMarkedLineValues33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		positions = (System.Collections.Generic.List<double>)__Args[0];
		return (bool)__RetVal;
	}

	public virtual unsafe bool GetMarkedLineCurrentValues(ref System.Collections.Generic.List<double> positions)
	{
		object[] __Args = new object[] { positions };
		object __RetVal = CallNative(Reference, "GetMarkedLineCurrentValues", GetMarkedLineCurrentValues34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		positions = (System.Collections.Generic.List<double>)__Args[0];
		return (bool)__RetVal;
	}

	/// <summary>
	/// Works per index and returns nothing; iIndex goes to CallNative without any range check in
	/// this class.
	/// </summary>
	public virtual unsafe void SetMarkedLineVisible(int iIndex, bool bVisible)
	{
		object[] __Args = new object[] { iIndex, bVisible };
		CallNative(Reference, "SetMarkedLineVisible", SetMarkedLineVisible35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	}

	public virtual unsafe bool GetMarkedLineVisible(int iIndex)
	{
		object[] __Args = new object[] { iIndex };
		object __RetVal = CallNative(Reference, "GetMarkedLineVisible", GetMarkedLineVisible36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe void SetMarkedLineLabelVisible(int iIndex, bool bVisible)
	{
		object[] __Args = new object[] { iIndex, bVisible };
		CallNative(Reference, "SetMarkedLineLabelVisible", SetMarkedLineLabelVisible37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	}

	public virtual unsafe bool GetMarkedLineLabelVisible(int iIndex)
	{
		object[] __Args = new object[] { iIndex };
		object __RetVal = CallNative(Reference, "GetMarkedLineLabelVisible", GetMarkedLineLabelVisible38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	/// <summary>
	/// One flag covers every marked line, and the setter returns the native bool outcome.
	/// </summary>
	public virtual unsafe bool SetMarkedLineLabelColorFromLine(bool bColorFromLine)
	{
		object[] __Args = new object[] { bColorFromLine };
		object __RetVal = CallNative(Reference, "SetMarkedLineLabelColorFromLine", SetMarkedLineLabelColorFromLine39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe bool GetMarkedLineLabelColorFromLine()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetMarkedLineLabelColorFromLine", GetMarkedLineLabelColorFromLine40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	/// <summary>
	/// Label styles and label fonts use the same by-ref List&lt;string&gt; shape as the line
	/// styles.
	/// </summary>
	public virtual unsafe bool SetMarkedLineLabelStyles(ref System.Collections.Generic.List<string> styles)
	{
		object[] __Args = new object[] { styles };
		object __RetVal = CallNative(Reference, "SetMarkedLineLabelStyles", SetMarkedLineLabelStyles41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		styles = (System.Collections.Generic.List<string>)__Args[0];
		return (bool)__RetVal;
	}

	public virtual unsafe bool GetMarkedLineLabelStyles(ref System.Collections.Generic.List<string> styles)
	{
		object[] __Args = new object[] { styles };
		object __RetVal = CallNative(Reference, "GetMarkedLineLabelStyles", GetMarkedLineLabelStyles42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		styles = (System.Collections.Generic.List<string>)__Args[0];
		return (bool)__RetVal;
	}

	public virtual unsafe bool GetMarkedLineLabelCurrentStyles(ref System.Collections.Generic.List<string> styles)
	{
		object[] __Args = new object[] { styles };
		object __RetVal = CallNative(Reference, "GetMarkedLineLabelCurrentStyles", GetMarkedLineLabelCurrentStyles43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		styles = (System.Collections.Generic.List<string>)__Args[0];
		return (bool)__RetVal;
	}

	public virtual unsafe bool SetMarkedLineLabelFonts(ref System.Collections.Generic.List<string> fonts)
	{
		object[] __Args = new object[] { fonts };
		object __RetVal = CallNative(Reference, "SetMarkedLineLabelFonts", SetMarkedLineLabelFonts44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		fonts = (System.Collections.Generic.List<string>)__Args[0];
		return (bool)__RetVal;
	}

	public virtual unsafe bool GetMarkedLineLabelFonts(ref System.Collections.Generic.List<string> fonts)
	{
		object[] __Args = new object[] { fonts };
		object __RetVal = CallNative(Reference, "GetMarkedLineLabelFonts", GetMarkedLineLabelFonts45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		fonts = (System.Collections.Generic.List<string>)__Args[0];
		return (bool)__RetVal;
	}

	/// <summary>
	/// Offsets are CQuantity objects, and the list is copied back through entry 0 like the other
	/// vector members.
	/// </summary>
	public virtual unsafe bool SetMarkedLineLabelAddOffsets(ref System.Collections.Generic.List<CQuantity> offsets)
	{
		object[] __Args = new object[] { offsets };
		object __RetVal = CallNative(Reference, "SetMarkedLineLabelAddOffsets", SetMarkedLineLabelAddOffsets46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		offsets = (System.Collections.Generic.List<CQuantity>)__Args[0];
		return (bool)__RetVal;
	}

	public virtual unsafe bool GetMarkedLineLabelAddOffsets(ref System.Collections.Generic.List<CQuantity> offsets)
	{
		object[] __Args = new object[] { offsets };
		object __RetVal = CallNative(Reference, "GetMarkedLineLabelAddOffsets", GetMarkedLineLabelAddOffsets47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		// If entry 0 holds anything other than a List<CQuantity> after the call, this cast throws
		// InvalidCastException.
		offsets = (System.Collections.Generic.List<CQuantity>)__Args[0];
		return (bool)__RetVal;
	}
}
}
