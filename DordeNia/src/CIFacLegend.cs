/*
 * Forwards calls on a native CalteVik.IFacLegend from managed code. Each public method packs its
 * arguments into an object array and passes it to CallNative, inherited from CWrapperHelper, along
 * with the stored Reference, the native method name, the type list from its matching private
 * *_Signature method, its own MethodInfo, and the return type in managed and native spelling. The
 * object that comes back is cast to the declared return type, and for ref parameters the array
 * slot is copied back after the call. Reference is the only state and every call shares it, so a
 * constructor or SetIFReference has to set it before any wrapped method runs.
 */
using System;
using DordeNia;
namespace DordeNia
{
/// <summary>
/// Managed wrapper around a native CalteVik.IFacLegend pointer, laid out like CIFacMarker. It holds
/// a raw Reference plus private signature lists, one per wrapped call, with parameter types in
/// declaration order.
/// </summary>
public class CIFacLegend : CWrapperHelper, IFacLegend 
{
	 /// <summary>
	 /// This is the one pointer every wrapped method hands to CallNative. No method here checks it
	 /// for null, so a call made before a pointer is set passes null along.
	 /// </summary>
	 unsafe public global::CalteVik.IFacLegend* Reference;
	 /// <summary>
	 /// Leaves Reference null until SetIFReference supplies a pointer.
	 /// </summary>
	 unsafe public CIFacLegend():base() 
	{
		// Pointer fields already start out null, so this assignment only makes the empty state
		// explicit.
		Reference = null;
	}
	 /// <summary>
	 /// Cast with no type check. The IntPtr must already point at a CalteVik.IFacLegend.
	 /// </summary>
	 unsafe public CIFacLegend(System.IntPtr Arg):base() 
	{
		// IntPtr.Zero converts to a null pointer, which gives the same empty state as the
		// parameterless constructor.
		Reference = ( global::CalteVik.IFacLegend*)Arg;
	}
	 /// <summary>
	 /// In this typed overload the compiler checks the pointer type, which the IntPtr overload
	 /// cannot do.
	 /// </summary>
	 unsafe public CIFacLegend( global::CalteVik.IFacLegend* Arg):base() 
	{
		Reference = Arg;
	}
	/// <summary>
	/// Replaces the pointer that every later wrapped call uses. Nothing is called on the previous
	/// pointer or done with it.
	/// </summary>
	unsafe public void SetIFReference( global::CalteVik.IFacLegend* Arg)
	{
		Reference = Arg;
	}
	 /// <summary>
	 /// Each signature method builds a new list on every call, so any change CallNative makes to
	 /// one list never reaches the next call. An empty list, as here, goes with a wrapper whose
	 /// argument array is empty too.
	 /// </summary>
	 System.Collections.Generic.List<string> BaseObject0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// The suffixes count 0 to 33 in the order the wrapper methods appear below. SetChartId passes
	 /// this list, which holds one entry because that wrapper packs one argument.
	 /// </summary>
	 System.Collections.Generic.List<string> SetChartId1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetChartId2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// The native entry carries the full scope, while the managed wrapper takes the enum
	 /// FacLegendHorizontalPosition. The list holds only the native spelling.
	 /// </summary>
	 System.Collections.Generic.List<string> SetHorizontalPosition3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLegendHorizontalPosition");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetHorizontalPosition4_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetVerticalPosition5_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLegendVerticalPosition");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetVerticalPosition6_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// "bool" is the native spelling. The managed wrapper passes a C# bool in the matching slot.
	 /// </summary>
	 System.Collections.Generic.List<string> SetVisible7_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetVisible8_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// IsVisible has its own list and its own native call, separate from GetVisible8, although
	 /// both lists are empty and both wrappers return bool.
	 /// </summary>
	 System.Collections.Generic.List<string> IsVisible9_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendTitle10_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The managed wrapper passes a C# string, by ref, for this wide-string parameter.
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendTitle11_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendChartIds12_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Vector elements are spelled "char const *" with spaces, while single ids elsewhere are
		// "char*". Each spelling is kept as its native declaration gives it.
		ListStr.Add("std::vector<char const *,std::allocator<char const *> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendChartIds13_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The getter lists the same vector type as its setter. The scalar getters in this class
		// list nothing.
		ListStr.Add("std::vector<char const *,std::allocator<char const *> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendObjectTypes14_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Inside the template the enum is written with the "enum" keyword. Plain enum parameters
		// elsewhere use the bare scoped name, and the two forms are different strings.
		ListStr.Add("std::vector<enum CalteVik::IFacadeTypes::FacLegendObjectType,std::allocator<enum CalteVik::IFacadeTypes::FacLegendObjectType> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendObjectTypes15_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::vector<enum CalteVik::IFacadeTypes::FacLegendObjectType,std::allocator<enum CalteVik::IFacadeTypes::FacLegendObjectType> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendObjectOrderRule16_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The enum uses the same full-scope spelling as the position setters.
		// GetLegendObjectOrderRule17 lists nothing and returns the value as its result.
		ListStr.Add("CalteVik::IFacadeTypes::FacLegendObjectOrderRule");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendObjectOrderRule17_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetHistogramFillStyleTexts18_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// A vector of wide strings, with each element type written out in full, allocator
		// included. Consecutive closing brackets are separated by a space.
		ListStr.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetHistogramFillStyleTexts19_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetHistogramEdgeStyleTexts20_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetHistogramEdgeStyleTexts21_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetColumnCount22_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The parameter is "unsigned int", so the native call has no way to receive a negative
		// column count.
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetColumnCount23_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMaxWidthShare24_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Both share setters list a single "double", and the managed wrappers pass a C# double
		// unchanged.
		ListStr.Add("double");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMaxWidthShare25_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMaxHeightShare26_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("double");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMaxHeightShare27_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetEntryMinTextWidth28_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// CalteVik::CQuantity is listed without a pointer or reference marker, so the native
		// parameter is taken by value.
		ListStr.Add("CalteVik::CQuantity");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetEntryMinTextWidth29_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMinIconSize30_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The CQuantity is listed by value, as in SetEntryMinTextWidth28, even though the managed
		// wrapper takes it by ref.
		ListStr.Add("CalteVik::CQuantity");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMinIconSize31_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// The list is empty because GetSPLegend takes no argument. Its smart-pointer return type goes
	 /// to CallNative separately and is never part of these lists.
	 /// </summary>
	 System.Collections.Generic.List<string> GetSPLegend32_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPLegendLayoutCell33_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}

	 /// <summary>
	 /// The argument array and the list from BaseObject0_Signature have the same length, zero here.
	 /// Every wrapper in this class keeps the two in step.
	 /// </summary>
	 public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
	 {
	 	object[] __Args = new object[] { };
	 	// GetCurrentMethod hands CallNative this wrapper's own MethodInfo, next to the native name
	 	// and type strings. The result comes back typed as object.
	 	object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
	 	// This is a reference cast: a null result stays null, and an object of an unrelated type
	 	// throws InvalidCastException.
	 	return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
	 }

	 public virtual unsafe bool SetChartId(string pId)
	 {
	 	object[] __Args = new object[] { pId };
	 	// The bool is unboxed from object, so a null result throws NullReferenceException instead
	 	// of reading as false.
	 	object __RetVal = CallNative(Reference, "SetChartId", SetChartId1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe string GetChartId()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetChartId", GetChartId2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
	 	// A null result passes this cast and reaches the caller as a null string.
	 	return (string)__RetVal;
	 }

	 public virtual unsafe void SetHorizontalPosition(FacLegendHorizontalPosition eFacLegendHorizontalPosition)
	 {
	 	object[] __Args = new object[] { eFacLegendHorizontalPosition };
	 	// typeof(void) and "void" mark the call as having no result, and whatever CallNative
	 	// returns is dropped.
	 	CallNative(Reference, "SetHorizontalPosition", SetHorizontalPosition3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe FacLegendHorizontalPosition GetHorizontalPosition()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetHorizontalPosition", GetHorizontalPosition4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacLegendHorizontalPosition), "CalteVik::IFacadeTypes::FacLegendHorizontalPosition", __Args);
	 	// This is an unboxing cast to the enum, so a null result throws rather than giving the
	 	// enum's default value.
	 	return (FacLegendHorizontalPosition)__RetVal;
	 }

	 public virtual unsafe void SetVerticalPosition(FacLegendVerticalPosition eFacLegendVerticalPosition)
	 {
	 	object[] __Args = new object[] { eFacLegendVerticalPosition };
	 	CallNative(Reference, "SetVerticalPosition", SetVerticalPosition5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe FacLegendVerticalPosition GetVerticalPosition()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetVerticalPosition", GetVerticalPosition6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacLegendVerticalPosition), "CalteVik::IFacadeTypes::FacLegendVerticalPosition", __Args);
	 	return (FacLegendVerticalPosition)__RetVal;
	 }

	 public virtual unsafe void SetVisible(bool bVisible)
	 {
	 	object[] __Args = new object[] { bVisible };
	 	CallNative(Reference, "SetVisible", SetVisible7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetVisible()
	 {
	 	object[] __Args = new object[] { };
	 	// GetVisible and IsVisible run separate native calls with different names, and neither
	 	// wrapper calls the other.
	 	object __RetVal = CallNative(Reference, "GetVisible", GetVisible8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe bool IsVisible()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "IsVisible", IsVisible9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetLegendTitle(ref string wsLegendTitle)
	 {
	 	// The caller's string goes into slot 0 of the array that CallNative receives.
	 	object[] __Args = new object[] { wsLegendTitle };
	 	CallNative(Reference, "SetLegendTitle", SetLegendTitle10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	// Slot 0 is copied back after the call. If CallNative stored another string there, the
	 	// caller's variable now holds it; otherwise the caller keeps the string it passed.
	 	wsLegendTitle = (string)__Args[0];
	 }

	 public virtual unsafe string GetLegendTitle()
	 {
	 	object[] __Args = new object[] { };
	 	// The native return type is given as "char*", the same spelling GetChartId uses, and the
	 	// result is cast to a managed string.
	 	object __RetVal = CallNative(Reference, "GetLegendTitle", GetLegendTitle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
	 	return (string)__RetVal;
	 }

	 public virtual unsafe bool SetLegendChartIds(ref System.Collections.Generic.List<string> ChartIds)
	 {
	 	// A null ChartIds goes into the array as null, since nothing here checks it.
	 	object[] __Args = new object[] { ChartIds };
	 	object __RetVal = CallNative(Reference, "SetLegendChartIds", SetLegendChartIds12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	// The list is read back before the bool result is unboxed, so the caller's ref variable is
	 	// already updated even if that cast then throws.
	 	ChartIds = (System.Collections.Generic.List<string>)__Args[0];
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void GetLegendChartIds(ref System.Collections.Generic.List<string> ChartIds)
	 {
	 	// The native call returns nothing, so the ids travel only through the list in slot 0.
	 	object[] __Args = new object[] { ChartIds };
	 	CallNative(Reference, "GetLegendChartIds", GetLegendChartIds13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	// Slot 0 replaces the caller's variable. That is the same list object if it was filled in
	 	// place, or whatever object CallNative stored in the slot.
	 	ChartIds = (System.Collections.Generic.List<string>)__Args[0];
	 }

	 public virtual unsafe bool SetLegendObjectTypes(ref System.Collections.Generic.List<int> ObjectTypes)
	 {
	 	// The managed list holds int while the native vector holds FacLegendObjectType, so callers
	 	// convert each value, e.g. (int)type, before adding it.
	 	object[] __Args = new object[] { ObjectTypes };
	 	object __RetVal = CallNative(Reference, "SetLegendObjectTypes", SetLegendObjectTypes14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	// Read back before the result is unboxed, as in SetLegendChartIds.
	 	ObjectTypes = (System.Collections.Generic.List<int>)__Args[0];
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void GetLegendObjectTypes(ref System.Collections.Generic.List<int> ObjectTypes)
	 {
	 	object[] __Args = new object[] { ObjectTypes };
	 	// This uses the same int list as the setter, so each entry comes back as an int that the
	 	// caller casts to FacLegendObjectType.
	 	CallNative(Reference, "GetLegendObjectTypes", GetLegendObjectTypes15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	ObjectTypes = (System.Collections.Generic.List<int>)__Args[0];
	 }

	 public virtual unsafe void SetLegendObjectOrderRule(FacLegendObjectOrderRule eFacLegendObjectOrderRule)
	 {
	 	object[] __Args = new object[] { eFacLegendObjectOrderRule };
	 	// The enum is boxed into slot 0, and the call has no result.
	 	CallNative(Reference, "SetLegendObjectOrderRule", SetLegendObjectOrderRule16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe FacLegendObjectOrderRule GetLegendObjectOrderRule()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetLegendObjectOrderRule", GetLegendObjectOrderRule17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacLegendObjectOrderRule), "CalteVik::IFacadeTypes::FacLegendObjectOrderRule", __Args);
	 	return (FacLegendObjectOrderRule)__RetVal;
	 }

	 public virtual unsafe void SetHistogramFillStyleTexts(ref System.Collections.Generic.List<string> HistFillStyleTexts)
	 {
	 	// The fill-style texts go in as a List<string> in the slot that matches the single
	 	// wide-string vector entry in its signature list.
	 	object[] __Args = new object[] { HistFillStyleTexts };
	 	CallNative(Reference, "SetHistogramFillStyleTexts", SetHistogramFillStyleTexts18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	// The list is read back even though the setter has no result, so a list that CallNative
	 	// places in slot 0 reaches the caller.
	 	HistFillStyleTexts = (System.Collections.Generic.List<string>)__Args[0];
	 }

	 public virtual unsafe void GetHistogramFillStyleTexts(ref System.Collections.Generic.List<string> HistFillStyleTexts)
	 {
	 	object[] __Args = new object[] { HistFillStyleTexts };
	 	// Output comes only through slot 0: the caller's list goes in, and whatever the slot holds
	 	// afterwards is written back.
	 	CallNative(Reference, "GetHistogramFillStyleTexts", GetHistogramFillStyleTexts19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	HistFillStyleTexts = (System.Collections.Generic.List<string>)__Args[0];
	 }

	 public virtual unsafe void SetHistogramEdgeStyleTexts(ref System.Collections.Generic.List<string> HistEdgeStyleTexts)
	 {
	 	object[] __Args = new object[] { HistEdgeStyleTexts };
	 	// The fill and edge texts use separate native calls with identical parameter lists, so
	 	// only the method name tells them apart.
	 	CallNative(Reference, "SetHistogramEdgeStyleTexts", SetHistogramEdgeStyleTexts20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	HistEdgeStyleTexts = (System.Collections.Generic.List<string>)__Args[0];
	 }

	 public virtual unsafe void GetHistogramEdgeStyleTexts(ref System.Collections.Generic.List<string> HistEdgeStyleTexts)
	 {
	 	object[] __Args = new object[] { HistEdgeStyleTexts };
	 	// This mirrors GetHistogramFillStyleTexts, using the edge-style native call.
	 	CallNative(Reference, "GetHistogramEdgeStyleTexts", GetHistogramEdgeStyleTexts21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	HistEdgeStyleTexts = (System.Collections.Generic.List<string>)__Args[0];
	 }

	 public virtual unsafe void SetColumnCount(uint uColCount)
	 {
	 	// uColCount is boxed as uint to match the "unsigned int" entry, so an int variable cannot
	 	// be passed here without a cast.
	 	object[] __Args = new object[] { uColCount };
	 	CallNative(Reference, "SetColumnCount", SetColumnCount22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe uint GetColumnCount()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetColumnCount", GetColumnCount23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
	 	// The result is unboxed as uint to match the native "unsigned int" return, and a null
	 	// result throws.
	 	return (uint)__RetVal;
	 }

	 public virtual unsafe void SetMaxWidthShare(double dMaxWidthShare)
	 {
	 	object[] __Args = new object[] { dMaxWidthShare };
	 	// The value passes through unchanged, and no range is checked on the managed side.
	 	CallNative(Reference, "SetMaxWidthShare", SetMaxWidthShare24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe double GetMaxWidthShare()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetMaxWidthShare", GetMaxWidthShare25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
	 	// "double" names the return type on both sides, and a null result throws on unboxing.
	 	return (double)__RetVal;
	 }

	 public virtual unsafe void SetMaxHeightShare(double dMaxHeightShare)
	 {
	 	object[] __Args = new object[] { dMaxHeightShare };
	 	// Same pattern as SetMaxWidthShare, but with its own native call.
	 	CallNative(Reference, "SetMaxHeightShare", SetMaxHeightShare26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe double GetMaxHeightShare()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetMaxHeightShare", GetMaxHeightShare27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
	 	return (double)__RetVal;
	 }

	 public virtual unsafe void SetEntryMinTextWidth(ref CQuantity minWidth)
	 {
	 	// minWidth is taken by ref here, while its signature list gives the native parameter by
	 	// value.
	 	object[] __Args = new object[] { minWidth };
	 	CallNative(Reference, "SetEntryMinTextWidth", SetEntryMinTextWidth28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	// Slot 0 is written back into minWidth after the call.
	 	minWidth = (CQuantity)__Args[0];
	 }

	 public virtual unsafe CQuantity GetEntryMinTextWidth()
	 {
	 	object[] __Args = new object[] { };
	 	// No argument is passed, and the quantity comes back as the result rather than through a
	 	// ref parameter as in the setter.
	 	object __RetVal = CallNative(Reference, "GetEntryMinTextWidth", GetEntryMinTextWidth29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
	 	return (CQuantity)__RetVal;
	 }

	 public virtual unsafe void SetMinIconSize(ref CQuantity MinIconSize)
	 {
	 	object[] __Args = new object[] { MinIconSize };
	 	// Same ref pattern as SetEntryMinTextWidth: the value goes in slot 0, and slot 0 comes
	 	// back.
	 	CallNative(Reference, "SetMinIconSize", SetMinIconSize30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	MinIconSize = (CQuantity)__Args[0];
	 }

	 public virtual unsafe CQuantity GetMinIconSize()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetMinIconSize", GetMinIconSize31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
	 	return (CQuantity)__RetVal;
	 }

	 public virtual unsafe CSmartPtr_CLegend_ILegend GetSPLegend()
	 {
	 	object[] __Args = new object[] { };
	 	// The native result is a CSmartPtr<CLegend,ILegend>. The managed CSmartPtr_CLegend_ILegend
	 	// wrapper exposes the ILegend wrapper of the held object through op_MemberSelection.
	 	object __RetVal = CallNative(Reference, "GetSPLegend", GetSPLegend32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLegend_ILegend), "CalteVik::CSmartPtr<CalteVik::CLegend,CalteVik::ILegend>", __Args);
	 	return (CSmartPtr_CLegend_ILegend)__RetVal;
	 }

	 public virtual unsafe CSmartPtr_CLayoutCell_ILayoutCell GetSPLegendLayoutCell()
	 {
	 	object[] __Args = new object[] { };
	 	// Same pattern as GetSPLegend, for the layout-cell smart pointer. No argument is passed.
	 	object __RetVal = CallNative(Reference, "GetSPLegendLayoutCell", GetSPLegendLayoutCell33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args);
	 	return (CSmartPtr_CLayoutCell_ILayoutCell)__RetVal;
	 }
};
}
