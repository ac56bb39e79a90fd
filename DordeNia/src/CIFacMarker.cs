/*
 * Forwards calls on a native CalteVik.IFacMarker the same way the legend wrapper does. Each public
 * method fills an object array in parameter order and passes it to CallNative from CWrapperHelper,
 * together with Reference, the native method name, its matching *_Signature list, its own
 * MethodInfo and the return type in managed and native form. Many getters return several values
 * through ref parameters: the caller's current values go into the array, and after the call each
 * ref slot is copied back by position, while by-value slots such as text indices are not.
 * Reference is the only state and has to be set before any wrapped call.
 */
using System;
using DordeNia;
namespace DordeNia
{
/// <summary>
/// Managed wrapper around a native CalteVik.IFacMarker pointer. Each *_Signature method lists the
/// native parameter type names of one wrapped call, in declaration order. An empty list stands for
/// a call with no parameters.
/// </summary>
public class CIFacMarker : CWrapperHelper, IFacMarker 
{
	 /// <summary>
	 /// Raw pointer to the native marker. Nothing in this class checks it, so it is only as valid
	 /// as the value passed in last.
	 /// </summary>
	 unsafe public global::CalteVik.IFacMarker* Reference;
	 /// <summary>
	 /// Leaves Reference null. SetIFReference must supply a pointer before anything dereferences
	 /// it.
	 /// </summary>
	 unsafe public CIFacMarker():base() 
	{
		// Pointer fields start null anyway, so the assignment only makes the empty state explicit.
		Reference = null;
	}
	 /// <summary>
	 /// The IntPtr is cast with no type check, so it must already point at a CalteVik.IFacMarker.
	 /// Any other object would be read with the wrong layout.
	 /// </summary>
	 unsafe public CIFacMarker(System.IntPtr Arg):base() 
	{
		// IntPtr.Zero converts to null, which gives the same state as the parameterless
		// constructor.
		Reference = ( global::CalteVik.IFacMarker*)Arg;
	}
	 /// <summary>
	 /// In this typed overload the compiler checks the pointer type, which the IntPtr overload
	 /// cannot.
	 /// </summary>
	 unsafe public CIFacMarker( global::CalteVik.IFacMarker* Arg):base() 
	{
		Reference = Arg;
	}
	/// <summary>
	/// Overwrites the stored pointer. The previous one is dropped without any call being made on
	/// it.
	/// </summary>
	unsafe public void SetIFReference( global::CalteVik.IFacMarker* Arg)
	{
		// Every wrapped call reads Reference at the moment it runs, so the new pointer applies
		// from the next call on.
		Reference = Arg;
	}
	 /// <summary>
	 /// The signature methods have no access modifier, so they are private and cannot be called
	 /// from outside this class.
	 /// </summary>
	 System.Collections.Generic.List<string> BaseObject0_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// The list is empty because Data takes nothing. Its return type, "CalteVik::IFacData*", goes
	 /// to CallNative separately and is not listed here.
	 /// </summary>
	 System.Collections.Generic.List<string> Data1_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetMarkerType2_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Type names carry their full native scope. A shortened name would be a different string.
		ListStr.Add("CalteVik::IFacadeTypes::FacMarkerType");
		return ListStr;
	}
	 /// <summary>
	 /// The list is empty because the marker type comes back as the return value, whose native
	 /// spelling the wrapper passes to CallNative.
	 /// </summary>
	 System.Collections.Generic.List<string> GetMarkerType3_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// Same single "char*" entry as SetReferencedFacTraceId13, so the two lists are equal and only
	 /// the native method name differs.
	 /// </summary>
	 System.Collections.Generic.List<string> SetChartId4_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetChartId5_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// One bool. SetSymbolVisible32, SetLineVisible39 and SetRangeVisible55 build the same list.
	 /// </summary>
	 System.Collections.Generic.List<string> SetVisible6_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetVisible7_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// IsVisible has a separate list for a separate native call from GetVisible7, although both
	 /// lists are empty.
	 /// </summary>
	 System.Collections.Generic.List<string> IsVisible8_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLegendTitle9_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The wide string type is written in its fully expanded template form, including the space
		// in "> >". Any change in spacing or wording gives a different string.
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLegendTitle10_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// The drag mode is the enum FacDragMode, from the same IFacadeTypes scope as the marker type.
	 /// </summary>
	 System.Collections.Generic.List<string> SetMarkerDragMode11_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacDragMode");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetMarkerDragMode12_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetReferencedFacTraceId13_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("char*");
		return ListStr;
	}
	 /// <summary>
	 /// The list is empty because the id comes back as the "char*" return value that the wrapper
	 /// passes to CallNative.
	 /// </summary>
	 System.Collections.Generic.List<string> GetReferencedFacTraceId14_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// The setter lists one bool, and its wrapper also returns a bool, but return types never
	 /// appear in these lists.
	 /// </summary>
	 System.Collections.Generic.List<string> SetFollowXPoints15_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetFollowXPoints16_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// Same one-bool list as SetFollowXPoints15, so the two differ only in the native method name
	 /// passed alongside.
	 /// </summary>
	 System.Collections.Generic.List<string> SetFollowYData17_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetFollowYData18_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// A single enum entry, although the method name is plural. GetAxisTypes20 lists nothing and
	 /// returns the enum as its result.
	 /// </summary>
	 System.Collections.Generic.List<string> SetAxisTypes19_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacCoordinateType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetAxisTypes20_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetScaleTypes21_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Two parameters of the same type. Only their position tells them apart.
		ListStr.Add("CalteVik::IFacadeTypes::FacScaleType");
		ListStr.Add("CalteVik::IFacadeTypes::FacScaleType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetScaleTypes22_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Most getters here list nothing. This one lists the same types as its setter.
		ListStr.Add("CalteVik::IFacadeTypes::FacScaleType");
		ListStr.Add("CalteVik::IFacadeTypes::FacScaleType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetTakeColorsFromRefTrace23_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Three bool parameters, told apart by list position alone.
		ListStr.Add("bool");
		ListStr.Add("bool");
		ListStr.Add("bool");
		return ListStr;
	}
	 /// <summary>
	 /// Three bools are listed because the getter fills three ref parameters instead of returning a
	 /// value.
	 /// </summary>
	 System.Collections.Generic.List<string> GetTakeColorsFromRefTrace24_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		ListStr.Add("bool");
		ListStr.Add("bool");
		return ListStr;
	}
	 /// <summary>
	 /// The list is empty because GetSPMarkerExt takes no argument. Its smart-pointer return type
	 /// reaches CallNative on its own.
	 /// </summary>
	 System.Collections.Generic.List<string> GetSPMarkerExt25_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// One enum entry. This wrapper returns bool, while SetMarkerType's wrapper, with a similar
	 /// list, returns nothing.
	 /// </summary>
	 System.Collections.Generic.List<string> SetSymbolType26_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolType");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSymbolType27_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// Two entries of one enum type, horizontal first and then vertical, in the order the wrapper
	 /// fills the array. The list itself cannot show which is which.
	 /// </summary>
	 System.Collections.Generic.List<string> SetSymbolAlignment28_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolAlignment");
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolAlignment");
		return ListStr;
	}
	 /// <summary>
	 /// The getter lists the same pair as the setter because it returns both values through ref
	 /// parameters.
	 /// </summary>
	 System.Collections.Generic.List<string> GetSymbolAlignment29_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolAlignment");
		ListStr.Add("CalteVik::IFacadeTypes::FacSymbolAlignment");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetSymbolTokenText30_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 /// <summary>
	 /// The wide string is listed because the text comes back through a ref parameter. The native
	 /// call's own result is a bool.
	 /// </summary>
	 System.Collections.Generic.List<string> GetSymbolTokenText31_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetSymbolVisible32_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 /// <summary>
	 /// The list is empty because GetSymbolVisible passes no argument. Getters here list exactly
	 /// what their wrappers put in the array, ref values included.
	 /// </summary>
	 System.Collections.Generic.List<string> GetSymbolVisible33_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPHotSpotSymbol34_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetOutsideBehaviour35_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Four entries of one enum type. Reordering them yields an identical list, so a wrong
		// order cannot be seen from this list.
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetOutsideBehaviour36_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		ListStr.Add("CalteVik::IFacadeTypes::FacOutsideBehaviour");
		return ListStr;
	}
	 /// <summary>
	 /// A single orientation enum. GetLineOrientation38 lists the same type because it returns the
	 /// value by ref.
	 /// </summary>
	 System.Collections.Generic.List<string> SetLineOrientation37_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLineOrientation");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLineOrientation38_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("CalteVik::IFacadeTypes::FacLineOrientation");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetLineVisible39_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetLineVisible40_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPHotSpotLine41_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// "unsigned int" is the same spelling that the text-index parameters below use.
	 /// </summary>
	 System.Collections.Generic.List<string> SetTextsCount42_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetTextsCount43_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetText44_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The index comes first, then the text. GetText45 lists the same pair in the same order.
		ListStr.Add("unsigned int");
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetText45_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		ListStr.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetTextAlignment46_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The order is index, then horizontal, then vertical alignment. The two alignment enums
		// differ, so swapping them changes the list.
		ListStr.Add("unsigned int");
		ListStr.Add("CalteVik::IFacadeTypes::FacTextHorizontalAlignment");
		ListStr.Add("CalteVik::IFacadeTypes::FacTextVerticalAlignment");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetTextAlignment47_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		ListStr.Add("CalteVik::IFacadeTypes::FacTextHorizontalAlignment");
		ListStr.Add("CalteVik::IFacadeTypes::FacTextVerticalAlignment");
		return ListStr;
	}
	 /// <summary>
	 /// The index comes first and the visibility flag second, in the order the wrapper packs them.
	 /// </summary>
	 System.Collections.Generic.List<string> SetTextVisible48_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetTextVisible49_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Only the index is listed here, while SetTextVisible48 lists the index and a bool.
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetTextBoxArrangeGroup50_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// The index is "unsigned int" but the group value is a signed "int". The two spellings are
		// separate strings and must stay distinct.
		ListStr.Add("unsigned int");
		ListStr.Add("int");
		return ListStr;
	}
	 /// <summary>
	 /// Only the index is listed. The signed group number comes back as the int result.
	 /// </summary>
	 System.Collections.Generic.List<string> GetTextBoxArrangeGroup51_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetSPHotSpotText52_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// Takes the text index, unlike the other GetSPHotSpot* signatures, which list nothing.
		ListStr.Add("unsigned int");
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetRangeStyleIndex53_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		// This is a signed "int", not the "unsigned int" used for text indices.
		ListStr.Add("int");
		return ListStr;
	}
	 /// <summary>
	 /// The list is empty because the style index comes back as the int result.
	 /// </summary>
	 System.Collections.Generic.List<string> GetRangeStyleIndex54_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 System.Collections.Generic.List<string> SetRangeVisible55_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		ListStr.Add("bool");
		return ListStr;
	}
	 System.Collections.Generic.List<string> GetRangeVisible56_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}
	 /// <summary>
	 /// This is the last list. The suffixes run 0 to 57 in the order of the wrapper methods below.
	 /// </summary>
	 System.Collections.Generic.List<string> GetSPHotSpotRange57_Signature()
	{
		System.Collections.Generic.List<string> ListStr = new System.Collections.Generic.List<string>();
		return ListStr;
	}

	 /// <summary>
	 /// Same call as in CIFacLegend, with an empty argument array to match the empty BaseObject0
	 /// list. Only the native pointer type differs.
	 /// </summary>
	 public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
	 	return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
	 }

	 public virtual unsafe IFacData Data()
	 {
	 	object[] __Args = new object[] { };
	 	// The managed type given is the concrete CIFacData class, while the method returns the
	 	// IFacData interface, and the cast on the next line expects the result to implement it.
	 	object __RetVal = CallNative(Reference, "Data", Data1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacData), "CalteVik::IFacData*", __Args);
	 	// A null result passes this cast as null.
	 	return (IFacData)__RetVal;
	 }

	 public virtual unsafe void SetMarkerType(FacMarkerType eFacMarkerType)
	 {
	 	object[] __Args = new object[] { eFacMarkerType };
	 	// The enum is boxed into slot 0, and CallNative's result is dropped.
	 	CallNative(Reference, "SetMarkerType", SetMarkerType2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe FacMarkerType GetMarkerType()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetMarkerType", GetMarkerType3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacMarkerType), "CalteVik::IFacadeTypes::FacMarkerType", __Args);
	 	// This unboxes to FacMarkerType, so a null result throws NullReferenceException.
	 	return (FacMarkerType)__RetVal;
	 }

	 public virtual unsafe bool SetChartId(string pId)
	 {
	 	object[] __Args = new object[] { pId };
	 	// The bool result is unboxed, so a null result throws instead of reading as false.
	 	object __RetVal = CallNative(Reference, "SetChartId", SetChartId4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe string GetChartId()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetChartId", GetChartId5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
	 	// A null result is returned as a null string.
	 	return (string)__RetVal;
	 }

	 public virtual unsafe void SetVisible(bool bVisible)
	 {
	 	object[] __Args = new object[] { bVisible };
	 	// No result comes back here, unlike SetFollowXPoints, whose wrapper returns the native
	 	// bool.
	 	CallNative(Reference, "SetVisible", SetVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetVisible()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetVisible", GetVisible7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe bool IsVisible()
	 {
	 	object[] __Args = new object[] { };
	 	// A separate native call named "IsVisible" that does not go through GetVisible.
	 	object __RetVal = CallNative(Reference, "IsVisible", IsVisible8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetLegendTitle(ref string wsLegendTitle)
	 {
	 	// The caller's string goes in slot 0, and slot 0 is copied back after the call, so the ref
	 	// variable ends up holding whatever string the slot holds then.
	 	object[] __Args = new object[] { wsLegendTitle };
	 	CallNative(Reference, "SetLegendTitle", SetLegendTitle9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	wsLegendTitle = (string)__Args[0];
	 }

	 public virtual unsafe string GetLegendTitle()
	 {
	 	object[] __Args = new object[] { };
	 	// The native return type is spelled "char*" here, as in GetChartId.
	 	object __RetVal = CallNative(Reference, "GetLegendTitle", GetLegendTitle10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
	 	return (string)__RetVal;
	 }

	 public virtual unsafe void SetMarkerDragMode(FacDragMode eFacDragMode)
	 {
	 	object[] __Args = new object[] { eFacDragMode };
	 	// The enum is boxed into slot 0, and CallNative's result is dropped because the native
	 	// call is declared void.
	 	CallNative(Reference, "SetMarkerDragMode", SetMarkerDragMode11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe FacDragMode GetMarkerDragMode()
	 {
	 	object[] __Args = new object[] { };
	 	// This unboxes to FacDragMode, so a null result throws NullReferenceException.
	 	object __RetVal = CallNative(Reference, "GetMarkerDragMode", GetMarkerDragMode12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacDragMode), "CalteVik::IFacadeTypes::FacDragMode", __Args);
	 	return (FacDragMode)__RetVal;
	 }

	 public virtual unsafe bool SetReferencedFacTraceId(string pId)
	 {
	 	object[] __Args = new object[] { pId };
	 	// Same pattern as SetChartId, with one string argument and a bool result, but a different
	 	// native method name.
	 	object __RetVal = CallNative(Reference, "SetReferencedFacTraceId", SetReferencedFacTraceId13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe string GetReferencedFacTraceId()
	 {
	 	object[] __Args = new object[] { };
	 	// As with GetChartId, a null result reaches the caller as a null string.
	 	object __RetVal = CallNative(Reference, "GetReferencedFacTraceId", GetReferencedFacTraceId14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
	 	return (string)__RetVal;
	 }

	 public virtual unsafe bool SetFollowXPoints(bool bFollowXPoints)
	 {
	 	object[] __Args = new object[] { bFollowXPoints };
	 	// This setter returns the native bool, unlike SetVisible, whose native result is void.
	 	object __RetVal = CallNative(Reference, "SetFollowXPoints", SetFollowXPoints15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe bool GetFollowXPoints()
	 {
	 	object[] __Args = new object[] { };
	 	// GetFollowXPoints returns the flag as its result, unlike the multi-value getters below,
	 	// which use ref parameters.
	 	object __RetVal = CallNative(Reference, "GetFollowXPoints", GetFollowXPoints16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe bool SetFollowYData(bool bFollowYData)
	 {
	 	object[] __Args = new object[] { bFollowYData };
	 	// Same shape as SetFollowXPoints. The bool returned is the native call's result, not the
	 	// flag that was passed in.
	 	object __RetVal = CallNative(Reference, "SetFollowYData", SetFollowYData17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe bool GetFollowYData()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetFollowYData", GetFollowYData18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe bool SetAxisTypes(FacCoordinateType eCoordinateType)
	 {
	 	object[] __Args = new object[] { eCoordinateType };
	 	// One enum value with a bool result, while GetAxisTypes returns the enum itself.
	 	object __RetVal = CallNative(Reference, "SetAxisTypes", SetAxisTypes19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe FacCoordinateType GetAxisTypes()
	 {
	 	object[] __Args = new object[] { };
	 	// This unboxes to FacCoordinateType, and no argument is sent.
	 	object __RetVal = CallNative(Reference, "GetAxisTypes", GetAxisTypes20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacCoordinateType), "CalteVik::IFacadeTypes::FacCoordinateType", __Args);
	 	return (FacCoordinateType)__RetVal;
	 }

	 public virtual unsafe bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1)
	 {
	 	// eFacScaleType0 goes in slot 0 and eFacScaleType1 in slot 1. Because both list entries
	 	// have the same type, this order alone decides which native parameter gets which value.
	 	object[] __Args = new object[] { eFacScaleType0, eFacScaleType1 };
	 	object __RetVal = CallNative(Reference, "SetScaleTypes", SetScaleTypes21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1)
	 {
	 	// The caller's current values go in, so CallNative receives them as the starting contents
	 	// of both slots.
	 	object[] __Args = new object[] { eFacScaleType0, eFacScaleType1 };
	 	CallNative(Reference, "GetScaleTypes", GetScaleTypes22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	// Both slots are copied back by position, slot 0 to eFacScaleType0 and slot 1 to
	 	// eFacScaleType1, and a null slot throws on unboxing.
	 	eFacScaleType0 = (FacScaleType)__Args[0]; eFacScaleType1 = (FacScaleType)__Args[1];
	 }

	 public virtual unsafe bool SetTakeColorsFromRefTrace(bool bAdaptSymbolColor, bool bAdaptTextColor, bool bAdaptLineColor)
	 {
	 	// The slots follow the parameter order symbol, text, line. A call with (true, false, true)
	 	// fills the array as {true, false, true}, and only that position marks which flag belongs
	 	// to the text colour.
	 	object[] __Args = new object[] { bAdaptSymbolColor, bAdaptTextColor, bAdaptLineColor };
	 	object __RetVal = CallNative(Reference, "SetTakeColorsFromRefTrace", SetTakeColorsFromRefTrace23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void GetTakeColorsFromRefTrace(ref bool bAdaptSymbolColor, ref bool bAdaptTextColor, ref bool bAdaptLineColor)
	 {
	 	// The current values of all three refs go in as the starting contents of slots 0 to 2, in
	 	// the same order the setter packs its arguments.
	 	object[] __Args = new object[] { bAdaptSymbolColor, bAdaptTextColor, bAdaptLineColor };
	 	CallNative(Reference, "GetTakeColorsFromRefTrace", GetTakeColorsFromRefTrace24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	// Each ref gets its slot back by index 0, 1 and 2, in the setter's order.
	 	bAdaptSymbolColor = (bool)__Args[0]; bAdaptTextColor = (bool)__Args[1]; bAdaptLineColor = (bool)__Args[2];
	 }

	 public virtual unsafe CSmartPtr_CMarkerExt_IMarkerExt GetSPMarkerExt()
	 {
	 	object[] __Args = new object[] { };
	 	// The native smart-pointer type string names the same template pair as the managed return
	 	// type.
	 	object __RetVal = CallNative(Reference, "GetSPMarkerExt", GetSPMarkerExt25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CMarkerExt_IMarkerExt), "CalteVik::CSmartPtr<CalteVik::CMarkerExt,CalteVik::IMarkerExt>", __Args);
	 	return (CSmartPtr_CMarkerExt_IMarkerExt)__RetVal;
	 }

	 public virtual unsafe bool SetSymbolType(FacSymbolType eType)
	 {
	 	object[] __Args = new object[] { eType };
	 	// This returns the native bool, unlike SetMarkerType, whose native call returns void.
	 	object __RetVal = CallNative(Reference, "SetSymbolType", SetSymbolType26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe FacSymbolType GetSymbolType()
	 {
	 	object[] __Args = new object[] { };
	 	// This unboxes to FacSymbolType, so a null result throws.
	 	object __RetVal = CallNative(Reference, "GetSymbolType", GetSymbolType27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacSymbolType), "CalteVik::IFacadeTypes::FacSymbolType", __Args);
	 	return (FacSymbolType)__RetVal;
	 }

	 public virtual unsafe void SetSymbolAlignment(FacSymbolAlignment eSymbolHorizontalAlignment, FacSymbolAlignment eSymbolVerticalAlignment)
	 {
	 	// The horizontal alignment goes in slot 0 and the vertical in slot 1. Both have the same
	 	// enum type, so swapped arguments still compile and reach the native call swapped.
	 	object[] __Args = new object[] { eSymbolHorizontalAlignment, eSymbolVerticalAlignment };
	 	CallNative(Reference, "SetSymbolAlignment", SetSymbolAlignment28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetSymbolAlignment(ref FacSymbolAlignment eSymbolHorizontalAlignment, ref FacSymbolAlignment eSymbolVerticalAlignment)
	 {
	 	// Both refs go in with their current values, horizontal in slot 0 and vertical in slot 1.
	 	object[] __Args = new object[] { eSymbolHorizontalAlignment, eSymbolVerticalAlignment };
	 	object __RetVal = CallNative(Reference, "GetSymbolAlignment", GetSymbolAlignment29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	// Slots 0 and 1 are read back into the horizontal and vertical refs before the bool result
	 	// is unboxed, so the refs are updated even if that cast throws.
	 	eSymbolHorizontalAlignment = (FacSymbolAlignment)__Args[0]; eSymbolVerticalAlignment = (FacSymbolAlignment)__Args[1];
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetSymbolTokenText(ref string wsTokenText)
	 {
	 	// The text goes in slot 0 and is copied back into the ref after the call.
	 	object[] __Args = new object[] { wsTokenText };
	 	CallNative(Reference, "SetSymbolTokenText", SetSymbolTokenText30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	wsTokenText = (string)__Args[0];
	 }

	 public virtual unsafe bool GetSymbolTokenText(ref string wsTokenText)
	 {
	 	// The caller's string is the starting content of slot 0.
	 	object[] __Args = new object[] { wsTokenText };
	 	object __RetVal = CallNative(Reference, "GetSymbolTokenText", GetSymbolTokenText31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	// The ref string is updated before the bool result is unboxed.
	 	wsTokenText = (string)__Args[0];
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetSymbolVisible(bool bVisible)
	 {
	 	object[] __Args = new object[] { bVisible };
	 	// Symbol visibility has its own native call, separate from SetVisible, SetLineVisible and
	 	// SetRangeVisible.
	 	CallNative(Reference, "SetSymbolVisible", SetSymbolVisible32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetSymbolVisible()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetSymbolVisible", GetSymbolVisible33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe CSmartPtr_CHotSpotSymbol_IHotSpotSymbol GetSPHotSpotSymbol()
	 {
	 	object[] __Args = new object[] { };
	 	// No argument is passed. The returned wrapper's type and the native string name the same
	 	// hot-spot symbol pair.
	 	object __RetVal = CallNative(Reference, "GetSPHotSpotSymbol", GetSPHotSpotSymbol34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotSymbol_IHotSpotSymbol), "CalteVik::CSmartPtr<CalteVik::CHotSpotSymbol,CalteVik::IHotSpotSymbol>", __Args);
	 	return (CSmartPtr_CHotSpotSymbol_IHotSpotSymbol)__RetVal;
	 }

	 public virtual unsafe void SetOutsideBehaviour(FacOutsideBehaviour eOutsideBehaviourLeft, FacOutsideBehaviour eOutsideBehaviourRight, FacOutsideBehaviour eOutsideBehaviourTop, FacOutsideBehaviour eOutsideBehaviourBottom)
	 {
	 	// The array order is left, right, top, bottom, and with four entries of one type that
	 	// order alone decides which native parameter gets which side. Passing values A, B, C, D
	 	// puts A in slot 0 for the left side and D in slot 3 for the bottom.
	 	object[] __Args = new object[] { eOutsideBehaviourLeft, eOutsideBehaviourRight, eOutsideBehaviourTop, eOutsideBehaviourBottom };
	 	CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetOutsideBehaviour(ref FacOutsideBehaviour eOutsideBehaviourLeft, ref FacOutsideBehaviour eOutsideBehaviourRight, ref FacOutsideBehaviour eOutsideBehaviourTop, ref FacOutsideBehaviour eOutsideBehaviourBottom)
	 {
	 	// All four refs go in with their current values, in the order left, right, top, bottom.
	 	object[] __Args = new object[] { eOutsideBehaviourLeft, eOutsideBehaviourRight, eOutsideBehaviourTop, eOutsideBehaviourBottom };
	 	object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	// Slots 0 to 3 go back to left, right, top and bottom in that order, all before the bool
	 	// result is unboxed.
	 	eOutsideBehaviourLeft = (FacOutsideBehaviour)__Args[0]; eOutsideBehaviourRight = (FacOutsideBehaviour)__Args[1]; eOutsideBehaviourTop = (FacOutsideBehaviour)__Args[2]; eOutsideBehaviourBottom = (FacOutsideBehaviour)__Args[3];
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetLineOrientation(FacLineOrientation eLineOrientation)
	 {
	 	object[] __Args = new object[] { eLineOrientation };
	 	// The orientation goes in slot 0 by value, and nothing is read back.
	 	CallNative(Reference, "SetLineOrientation", SetLineOrientation37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetLineOrientation(ref FacLineOrientation eLineOrientation)
	 {
	 	object[] __Args = new object[] { eLineOrientation };
	 	// The caller's orientation goes in slot 0 and is replaced by the slot's content after the
	 	// call. The bool result is separate from the orientation value.
	 	object __RetVal = CallNative(Reference, "GetLineOrientation", GetLineOrientation38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	eLineOrientation = (FacLineOrientation)__Args[0];
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetLineVisible(bool bVisible)
	 {
	 	object[] __Args = new object[] { bVisible };
	 	CallNative(Reference, "SetLineVisible", SetLineVisible39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetLineVisible()
	 {
	 	object[] __Args = new object[] { };
	 	// This unboxes as bool, so a null result throws rather than reading as hidden.
	 	object __RetVal = CallNative(Reference, "GetLineVisible", GetLineVisible40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe CSmartPtr_CHotSpotLine_IHotSpotLine GetSPHotSpotLine()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetSPHotSpotLine", GetSPHotSpotLine41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotLine_IHotSpotLine), "CalteVik::CSmartPtr<CalteVik::CHotSpotLine,CalteVik::IHotSpotLine>", __Args);
	 	return (CSmartPtr_CHotSpotLine_IHotSpotLine)__RetVal;
	 }

	 public virtual unsafe void SetTextsCount(uint uCount)
	 {
	 	object[] __Args = new object[] { uCount };
	 	// uCount is a uint, so a negative count needs an explicit cast. An int variable holding
	 	// -1, cast with (uint) in the default unchecked context, arrives as 4294967295.
	 	CallNative(Reference, "SetTextsCount", SetTextsCount42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe uint GetTextsCount()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetTextsCount", GetTextsCount43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
	 	// The result is unboxed as uint, and a null result throws.
	 	return (uint)__RetVal;
	 }

	 public virtual unsafe void SetText(uint uIndex, ref string wsMarkerText)
	 {
	 	// uIndex goes in slot 0 and the text in slot 1, matching the list order of index, then
	 	// wide string.
	 	object[] __Args = new object[] { uIndex, wsMarkerText };
	 	CallNative(Reference, "SetText", SetText44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 	// Only slot 1 is read back. Because uIndex is a value parameter, any change CallNative
	 	// makes to slot 0 is not returned.
	 	wsMarkerText = (string)__Args[1];
	 }

	 public virtual unsafe bool GetText(uint uIndex, ref string wsMarkerText)
	 {
	 	// The caller's string is the starting content of slot 1, and the slot's content after the
	 	// call becomes the ref value.
	 	object[] __Args = new object[] { uIndex, wsMarkerText };
	 	object __RetVal = CallNative(Reference, "GetText", GetText45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	// Copied back before the bool result is unboxed.
	 	wsMarkerText = (string)__Args[1];
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetTextAlignment(uint uIndex, FacTextHorizontalAlignment eTextHorizontalAlignment, FacTextVerticalAlignment eTextVerticalAlignment)
	 {
	 	// There are three slots: index, horizontal, vertical. The two alignments have different
	 	// enum types, so swapping them does not compile.
	 	object[] __Args = new object[] { uIndex, eTextHorizontalAlignment, eTextVerticalAlignment };
	 	CallNative(Reference, "SetTextAlignment", SetTextAlignment46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetTextAlignment(uint uIndex, ref FacTextHorizontalAlignment eTextHorizontalAlignment, ref FacTextVerticalAlignment eTextVerticalAlignment)
	 {
	 	// uIndex sits in slot 0 ahead of the two ref values, so the read-back below starts at slot
	 	// 1.
	 	object[] __Args = new object[] { uIndex, eTextHorizontalAlignment, eTextVerticalAlignment };
	 	object __RetVal = CallNative(Reference, "GetTextAlignment", GetTextAlignment47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	// Slot 0 is skipped because uIndex is by value, and slots 1 and 2 are read back into the
	 	// horizontal and vertical refs.
	 	eTextHorizontalAlignment = (FacTextHorizontalAlignment)__Args[1]; eTextVerticalAlignment = (FacTextVerticalAlignment)__Args[2];
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetTextVisible(uint uIndex, bool bVisible)
	 {
	 	// uIndex and bVisible go in slots 0 and 1 by value, nothing is read back, and no result is
	 	// returned.
	 	object[] __Args = new object[] { uIndex, bVisible };
	 	CallNative(Reference, "SetTextVisible", SetTextVisible48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetTextVisible(uint uIndex)
	 {
	 	object[] __Args = new object[] { uIndex };
	 	// The array holds only uIndex, matching the one-entry list, and the visibility comes back
	 	// as the bool result.
	 	object __RetVal = CallNative(Reference, "GetTextVisible", GetTextVisible49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe void SetTextBoxArrangeGroup(uint uIndex, int iBoxArrangeGroup)
	 {
	 	// iBoxArrangeGroup is a signed int, so its type allows negative values, unlike uIndex.
	 	// Each is boxed with its own type.
	 	object[] __Args = new object[] { uIndex, iBoxArrangeGroup };
	 	CallNative(Reference, "SetTextBoxArrangeGroup", SetTextBoxArrangeGroup50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe int GetTextBoxArrangeGroup(uint uIndex)
	 {
	 	object[] __Args = new object[] { uIndex };
	 	// The result is unboxed as int to match the native "int" return.
	 	object __RetVal = CallNative(Reference, "GetTextBoxArrangeGroup", GetTextBoxArrangeGroup51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
	 	return (int)__RetVal;
	 }

	 public virtual unsafe CSmartPtr_CHotSpotText_IHotSpotText GetSPHotSpotText(uint uIndex)
	 {
	 	object[] __Args = new object[] { uIndex };
	 	// The index is passed as the only argument, matching GetSPHotSpotText52_Signature.
	 	object __RetVal = CallNative(Reference, "GetSPHotSpotText", GetSPHotSpotText52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotText_IHotSpotText), "CalteVik::CSmartPtr<CalteVik::CHotSpotText,CalteVik::IHotSpotText>", __Args);
	 	return (CSmartPtr_CHotSpotText_IHotSpotText)__RetVal;
	 }

	 public virtual unsafe bool SetRangeStyleIndex(int iStyleIndex)
	 {
	 	object[] __Args = new object[] { iStyleIndex };
	 	// A signed int with a bool result, so a value of -1 passes through unchanged to
	 	// CallNative.
	 	object __RetVal = CallNative(Reference, "SetRangeStyleIndex", SetRangeStyleIndex53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe int GetRangeStyleIndex()
	 {
	 	object[] __Args = new object[] { };
	 	// The result is unboxed as int, and a null result throws.
	 	object __RetVal = CallNative(Reference, "GetRangeStyleIndex", GetRangeStyleIndex54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
	 	return (int)__RetVal;
	 }

	 public virtual unsafe void SetRangeVisible(bool bVisible)
	 {
	 	object[] __Args = new object[] { bVisible };
	 	// A by-value bool goes in slot 0, and no result is returned.
	 	CallNative(Reference, "SetRangeVisible", SetRangeVisible55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	 }

	 public virtual unsafe bool GetRangeVisible()
	 {
	 	object[] __Args = new object[] { };
	 	object __RetVal = CallNative(Reference, "GetRangeVisible", GetRangeVisible56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
	 	return (bool)__RetVal;
	 }

	 public virtual unsafe CSmartPtr_CHotSpotRange_IHotSpotRange GetSPHotSpotRange()
	 {
	 	object[] __Args = new object[] { };
	 	// This is the last wrapped call. As with the other GetSP* methods here, its managed return
	 	// type and native string name the same smart-pointer pair.
	 	object __RetVal = CallNative(Reference, "GetSPHotSpotRange", GetSPHotSpotRange57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotRange_IHotSpotRange), "CalteVik::CSmartPtr<CalteVik::CHotSpotRange,CalteVik::IHotSpotRange>", __Args);
	 	return (CSmartPtr_CHotSpotRange_IHotSpotRange)__RetVal;
	 }
};
}
