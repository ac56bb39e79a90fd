/*
 * Wraps a native overview object so that each public method forwards its call to CallNative on
 * Reference. Each public method packs its arguments into an object array and passes it along with
 * the native method name, a list of native parameter type names, its own reflection handle, and
 * the managed and native return types. The numbered private helpers supply those type lists, one
 * per public method, and their numbers follow the order of the public methods below. Results come
 * back as object and are cast to the declared managed type. By-ref parameters are read back out of
 * the same argument array after the call.
 */
using System.Collections.Generic;


namespace DordeNia
{
	public partial class CIZoomOverview: IZoomOverview
	{
		/// <summary>
		/// Each method returns a new list naming, in order, the native parameter types of the
		/// numbered member; an empty list means no parameters.
		/// </summary>
		List<string> BaseObject0_Signature()
		{
			// A fresh list is built on every call, so a caller that adds to or changes the
			// returned list cannot affect the signature given to later calls.
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> ContextGroup1_Signature()
		{
			// Zero entries here matches the empty argument array that ContextGroup builds, since
			// it takes no parameters.
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> DisplayObject2_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> LayoutableObject3_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		/// <summary>
		/// Text arguments are listed as the native type "char*", not as a managed string.
		/// </summary>
		List<string> SetRefCoordSystem4_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			// The entry count must equal the length of the argument array in SetRefCoordSystem:
			// here one entry pairs with the single cRefCoordSystemId element.
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetRefCoordSystem5_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetRelativeSize6_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			// Entry order follows argument order: the first "float" describes fWidth and the
			// second describes fHeight in SetRelativeSize's array.
			vSigList.Add("float");
			vSigList.Add("float");
			return  vSigList ;
		}
		/// <summary>
		/// The getter lists the same two floats as the setter, so the values are taken as
		/// parameters rather than one return value.
		/// </summary>
		List<string> GetRelativeSize7_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("float");
			vSigList.Add("float");
			return  vSigList ;
		}
		List<string> SetRelativeOffset8_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			// Index 0 pairs with fRelativeOffsetX and index 1 with fRelativeOffsetY in
			// SetRelativeOffset's argument array.
			vSigList.Add("float");
			vSigList.Add("float");
			return  vSigList ;
		}
		/// <summary>
		/// Same two-float shape as GetRelativeSize7, which implies output parameters.
		/// </summary>
		List<string> GetRelativeOffset9_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("float");
			vSigList.Add("float");
			return  vSigList ;
		}
		/// <summary>
		/// Flags are listed as "bool"; the getters take nothing and list no types.
		/// </summary>
		List<string> SetShowTraces10_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			// One entry for the single bShowTraces argument, written with the same word as the C#
			// keyword.
			vSigList.Add("bool");
			return  vSigList ;
		}
		List<string> GetShowTraces11_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetShowMarkers12_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("bool");
			return  vSigList ;
		}
		List<string> GetShowMarkers13_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetShrinkSymbols14_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("bool");
			return  vSigList ;
		}
		List<string> GetShrinkSymbols15_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		/// <summary>
		/// The four style setters from 16 through 22 share one "char*" parameter, and each getter
		/// lists none.
		/// </summary>
		List<string> SetDiagramFillStyle16_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			// This entry describes the managed pStyleId string as native text, while the matching
			// getter declares "char*" as its native return type rather than through a list.
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetDiagramFillStyle17_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetDiagramBorderStyle18_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetDiagramBorderStyle19_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetViewportFillStyle20_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetViewportFillStyle21_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> SetViewportBorderStyle22_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			vSigList.Add("char*");
			return  vSigList ;
		}
		List<string> GetViewportBorderStyle23_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		/// <summary>
		/// The only non-primitive parameter in the list is given by its native qualified type name,
		/// CalteVik::CQuantity.
		/// </summary>
		List<string> SetMinViewportSize24_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			// SetMinViewportSize passes this value by ref, so this entry describes an argument
			// that is both sent and read back, even though the list records only its type.
			vSigList.Add("CalteVik::CQuantity");
			return  vSigList ;
		}
		List<string> GetMinViewportSize25_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		/// <summary>
		/// The numeric suffix counts across all members from 0, so inserting a member shifts every
		/// later name.
		/// </summary>
		List<string> Activate26_Signature()
		{
			// Activate, Deactivate, GetActive and UpdateViewport take no arguments, so helpers 26
			// through 29 return empty lists, and their results travel through the return type
			// given to CallNative.
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> Deactivate27_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> GetActive28_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> UpdateViewport29_Signature()
		{
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}
		List<string> GetClonedCoordinateSystem30_Signature()
		{
			// GetClonedCoordinateSystem takes nothing, and its result is declared to CallNative as
			// native "char*" and managed string.
			List<string> vSigList  = new List<string>() ;
			return vSigList ;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			// An empty array is still passed, and its length of zero matches the empty BaseObject0
			// signature.
			object[] __Args = new object[] { };
			// The native return type is given by its full template name and the managed side by
			// the wrapper type, so CallNative receives both names for the result. GetCurrentMethod
			// hands over this method's own reflection handle.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			// The cast throws InvalidCastException if CallNative returns an object of an unrelated
			// type.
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

		public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
			return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
		}

		public virtual unsafe bool SetRefCoordSystem(string cRefCoordSystemId)
		{
			object[] __Args = new object[] { cRefCoordSystemId };
			// Both the managed and native return types are bool, so the unboxing cast on the next
			// line throws if CallNative returns null or a value of another type.
			object __RetVal = CallNative(Reference, "SetRefCoordSystem", SetRefCoordSystem4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetRefCoordSystem()
		{
			object[] __Args = new object[] { };
			// Casting a null result to string yields null rather than throwing, so callers of
			// GetRefCoordSystem can receive null.
			object __RetVal = CallNative(Reference, "GetRefCoordSystem", GetRefCoordSystem5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetRelativeSize(float fWidth, float fHeight)
		{
			object[] __Args = new object[] { fWidth, fHeight };
			// The void return types are passed but CallNative's result is ignored, so a failure
			// can only surface as an exception from CallNative.
			CallNative(Reference, "SetRelativeSize", SetRelativeSize6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetRelativeSize(ref float fWidth, ref float fHeight)
		{
			// Boxing copies the current values into the array, so the caller's variables change
			// only through the read-back after the call. For example, with fWidth 0 and fHeight 0
			// going in, if CallNative leaves 1.5f and 2f in the array, the caller ends with 1.5
			// and 2.
			object[] __Args = new object[] { fWidth, fHeight };
			CallNative(Reference, "GetRelativeSize", GetRelativeSize7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Unboxing to float throws if CallNative stored null or another type, such as a
			// double, at either index. fWidth is assigned before fHeight, so a failure at index 1
			// leaves fWidth already updated in the caller.
			fWidth = (float)__Args[0]; fHeight = (float)__Args[1];
		}

		public virtual unsafe void SetRelativeOffset(float fRelativeOffsetX, float fRelativeOffsetY)
		{
			object[] __Args = new object[] { fRelativeOffsetX, fRelativeOffsetY };
			CallNative(Reference, "SetRelativeOffset", SetRelativeOffset8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetRelativeOffset(ref float fRelativeOffsetX, ref float fRelativeOffsetY)
		{
			object[] __Args = new object[] { fRelativeOffsetX, fRelativeOffsetY };
			CallNative(Reference, "GetRelativeOffset", GetRelativeOffset9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// This is the same read-back as in GetRelativeSize: index 0 goes to the X offset and
			// index 1 to the Y offset, in that order.
			fRelativeOffsetX = (float)__Args[0]; fRelativeOffsetY = (float)__Args[1];
		}

		public virtual unsafe void SetShowTraces(bool bShowTraces)
		{
			object[] __Args = new object[] { bShowTraces };
			// The flag is boxed into the array, and nothing is read back because the parameter is
			// passed by value.
			CallNative(Reference, "SetShowTraces", SetShowTraces10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetShowTraces()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetShowTraces", GetShowTraces11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetShowMarkers(bool bShowMarkers)
		{
			object[] __Args = new object[] { bShowMarkers };
			CallNative(Reference, "SetShowMarkers", SetShowMarkers12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetShowMarkers()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetShowMarkers", GetShowMarkers13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetShrinkSymbols(bool bShrinkSymbols)
		{
			object[] __Args = new object[] { bShrinkSymbols };
			CallNative(Reference, "SetShrinkSymbols", SetShrinkSymbols14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetShrinkSymbols()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetShrinkSymbols", GetShrinkSymbols15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetDiagramFillStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			// Passing the string with a "char*" signature entry leaves the conversion to native
			// text to CallNative.
			CallNative(Reference, "SetDiagramFillStyle", SetDiagramFillStyle16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetDiagramFillStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDiagramFillStyle", GetDiagramFillStyle17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetDiagramBorderStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			CallNative(Reference, "SetDiagramBorderStyle", SetDiagramBorderStyle18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetDiagramBorderStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDiagramBorderStyle", GetDiagramBorderStyle19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetViewportFillStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			CallNative(Reference, "SetViewportFillStyle", SetViewportFillStyle20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetViewportFillStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetViewportFillStyle", GetViewportFillStyle21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetViewportBorderStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			CallNative(Reference, "SetViewportBorderStyle", SetViewportBorderStyle22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetViewportBorderStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetViewportBorderStyle", GetViewportBorderStyle23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetMinViewportSize(ref CQuantity size)
		{
			// size is boxed into the array and, unlike the other setters, reassigned from it
			// afterwards, so the caller's variable takes whatever CallNative leaves at index 0.
			object[] __Args = new object[] { size };
			CallNative(Reference, "SetMinViewportSize", SetMinViewportSize24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// If CallNative leaves the element unchanged, the caller gets back the value it passed
			// in, and a value of another type makes this cast throw.
			size = (CQuantity)__Args[0];
		}

		public virtual unsafe CQuantity GetMinViewportSize()
		{
			object[] __Args = new object[] { };
			// The return is declared as CalteVik::CQuantity natively and CQuantity in managed
			// code, matching the type name listed in the setter's signature.
			object __RetVal = CallNative(Reference, "GetMinViewportSize", GetMinViewportSize25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
			return (CQuantity)__RetVal;
		}

		public virtual unsafe bool Activate()
		{
			object[] __Args = new object[] { };
			// The flag from CallNative is returned unchanged after the unboxing cast, which throws
			// on null.
			object __RetVal = CallNative(Reference, "Activate", Activate26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool Deactivate()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "Deactivate", Deactivate27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetActive()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetActive", GetActive28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool UpdateViewport()
		{
			object[] __Args = new object[] { };
			// The argument array is empty and nothing is read back from it, so only the returned
			// flag carries the outcome.
			object __RetVal = CallNative(Reference, "UpdateViewport", UpdateViewport29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetClonedCoordinateSystem()
		{
			object[] __Args = new object[] { };
			// The native type "char*" is the same one used for the id in SetRefCoordSystem, and
			// the string cast gives null for a null result.
			object __RetVal = CallNative(Reference, "GetClonedCoordinateSystem", GetClonedCoordinateSystem30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}
	}
}
