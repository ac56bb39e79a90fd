/*
 * Forwards the accessors of a native hotspot symbol through the inherited CallNative helper, with
 * Reference as the target and each private *_Signature list naming that member's native parameter
 * types in order. Public members box their arguments into an object array and call CallNative with
 * the native member name, the signature list, the current method's reflection object and the
 * expected managed and native return types, then cast the object result back. Setters that take a
 * resource or style name return a native bool, while flag and enum setters return nothing. Members
 * keyed by an index or a MoveDirection take that key first in both setter and getter.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Same wrapper pattern as CILabelFormatter, for a native hotspot symbol. Resource and style
	/// members take narrow char* names, while the token text alone takes a wide std::wstring.
	/// </summary>
	public unsafe class CIHotSpotSymbol : CWrapperHelper, IHotSpotSymbol
	{
		/// <summary>
		/// Native hotspot symbol address passed first to every CallNative call; each member reads
		/// it at call time, so a replacement through SetIFReference affects all later calls.
		/// </summary>
		public CalteVik.IHotSpotSymbol* Reference;

		/// <summary>
		/// Creates an unbound wrapper whose Reference is null; members called before a pointer is
		/// assigned pass that null to CallNative.
		/// </summary>
		public CIHotSpotSymbol()
		{
			// Same guard as in the other constructors: base.Dispose(true) runs in the finally
			// block only when this flag was never raised, and a successful construction skips it.
			bool lSucceeded = false;
			try
			{
				Reference = null;
				lSucceeded = true;
			}
			finally
			{
				if (!lSucceeded)
				{
					base.Dispose(true);
				}
			}
		}

		public CIHotSpotSymbol(IntPtr Arg)
		{
			bool lSucceeded = false;
			try
			{
				// IntPtr.Zero gives a null Reference. The address is cast without any type check.
				Reference = (CalteVik.IHotSpotSymbol*)Arg.ToPointer();
				lSucceeded = true;
			}
			finally
			{
				if (!lSucceeded)
				{
					base.Dispose(true);
				}
			}
		}

		/// <summary>
		/// Stores the typed pointer directly; no native call is made and no copy is taken, so the
		/// native symbol has to outlive every call made through this wrapper.
		/// </summary>
		public CIHotSpotSymbol(CalteVik.IHotSpotSymbol* Arg)
		{
			bool lSucceeded = false;
			try
			{
				Reference = Arg;
				lSucceeded = true;
			}
			finally
			{
				if (!lSucceeded)
				{
					base.Dispose(true);
				}
			}
		}

		/// <summary>
		/// Overwrites the pointer. The old native object is left untouched here.
		/// </summary>
		public void SetIFReference(CalteVik.IHotSpotSymbol* Arg)
		{
			Reference = Arg;
		}

		private List<string> BaseObject0_Signature()
		{
			// Returns a new empty list on each call, so a caller may change the result without
			// affecting later calls.
			var lResult = new List<string>();
			return lResult;
		}

		/// <summary>
		/// Takes no arguments, like BaseObject0.
		/// </summary>
		private List<string> ContextGroup1_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSymbolResource2_Signature()
		{
			var lResult = new List<string>();
			// Narrow char* string with one byte per code unit. Wide text would have to be
			// converted before it is passed, since only the token text accepts wchar_t.
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetSymbolResource3_Signature()
		{
			// Getters of the narrow-string members take nothing; their native return type is given
			// as char* at the call site instead.
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetFillStyle4_Signature()
		{
			var lResult = new List<string>();
			// The fill, line and token style setters each take one narrow style name and report
			// success as a native bool, which the managed setter unboxes.
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetFillStyle5_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetLineStyle6_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetLineStyle7_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetTokenText8_Signature()
		{
			var lResult = new List<string>();
			// The only wide string in this wrapper; it is std::wstring spelled out as its
			// template.
			lResult.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			return lResult;
		}

		private List<string> GetTokenText9_Signature()
		{
			// No argument entries; the managed GetTokenText casts the object CallNative returns to
			// string, and a null result simply yields null.
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetTokenFontResource10_Signature()
		{
			var lResult = new List<string>();
			// The token font is also named by a narrow resource string, unlike the token text set
			// just before it.
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetTokenFontResource11_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetTokenStyle12_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetTokenStyle13_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetRotateInPolar14_Signature()
		{
			var lResult = new List<string>();
			// One native bool, lined up with the bRotate value boxed by SetRotateInPolar; the
			// clip-symbol and switch-early setters use the same one-entry shape.
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetRotateInPolar15_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetClipSymbol16_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetClipSymbol17_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetAlignmentCoordinateType18_Signature()
		{
			var lResult = new List<string>();
			// Full native scope of the coordinate enum; SetAlignmentCoordinateType and
			// SetOffsetCoordinateType both use it, each for its own setting.
			lResult.Add("CalteVik::ICoreTypes::CoordinateType");
			return lResult;
		}

		private List<string> GetAlignmentCoordinateType19_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetAlignmentMaster20_Signature()
		{
			var lResult = new List<string>();
			// Keyed member: the int comes first and the value second. The matching getter takes
			// only that int, so setter and getter must agree on the key.
			lResult.Add("int");
			lResult.Add("CalteVik::IHotSpotObject::HotSpotAlignmentMaster");
			return lResult;
		}

		private List<string> GetAlignmentMaster21_Signature()
		{
			var lResult = new List<string>();
			// This getter's list is non-empty: the int key is its only argument, so
			// GetAlignmentMaster boxes iIndex into slot 0 to line up with it.
			lResult.Add("int");
			return lResult;
		}

		private List<string> SetAlignmentRelativePosition22_Signature()
		{
			var lResult = new List<string>();
			// Index first and value second, the same order as SetAlignmentMaster;
			// SetAlignmentRelativePosition boxes iIndex and the relative-position enum in exactly
			// this order.
			lResult.Add("int");
			lResult.Add("CalteVik::IHotSpotObject::HotSpotRelativePosition");
			return lResult;
		}

		private List<string> GetAlignmentRelativePosition23_Signature()
		{
			var lResult = new List<string>();
			// Single int key, matching the iIndex that GetAlignmentRelativePosition boxes into its
			// argument array.
			lResult.Add("int");
			return lResult;
		}

		private List<string> SetOffsetCoordinateType24_Signature()
		{
			var lResult = new List<string>();
			// The offset has its own coordinate type, set separately from the alignment coordinate
			// type even though both use the same native enum.
			lResult.Add("CalteVik::ICoreTypes::CoordinateType");
			return lResult;
		}

		private List<string> GetOffsetCoordinateType25_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetOffset26_Signature()
		{
			var lResult = new List<string>();
			// Same int-keyed shape as the alignment members, with a native CQuantity as the value.
			lResult.Add("int");
			lResult.Add("CalteVik::CQuantity");
			return lResult;
		}

		private List<string> GetOffset27_Signature()
		{
			var lResult = new List<string>();
			// The getter takes only the key and returns the whole CQuantity as its result.
			lResult.Add("int");
			return lResult;
		}

		private List<string> SetOutsideBehaviour28_Signature()
		{
			var lResult = new List<string>();
			// Keyed by a MoveDirection enum instead of an int. The getter takes the same enum as
			// its only argument.
			lResult.Add("CalteVik::ICoreTypes::MoveDirection");
			lResult.Add("CalteVik::IHotSpotObject::HotSpotOutsideBehaviour");
			return lResult;
		}

		private List<string> GetOutsideBehaviour29_Signature()
		{
			var lResult = new List<string>();
			// Non-empty getter list: the direction is the lookup argument and the outside
			// behaviour is the returned value.
			lResult.Add("CalteVik::ICoreTypes::MoveDirection");
			return lResult;
		}

		private List<string> SetSwitchEarly30_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetSwitchEarly31_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSwitchSymbolResourceHor_Right32_Signature()
		{
			var lResult = new List<string>();
			// SetSwitchSymbolResourceHor_Right, SetSwitchSymbolResourceVer_Top and
			// SetSwitchSymbolResourceCorner_TopRight each take a single narrow resource name, the
			// same shape as SetSymbolResource.
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetSwitchSymbolResourceHor_Right33_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSwitchSymbolResourceVer_Top34_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetSwitchSymbolResourceVer_Top35_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSwitchSymbolResourceCorner_TopRight36_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetSwitchSymbolResourceCorner_TopRight37_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSwitchSymbolFillStyle38_Signature()
		{
			var lResult = new List<string>();
			// The switch-symbol fill, line and token styles mirror the plain style setters: one
			// narrow name in, a native bool out.
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetSwitchSymbolFillStyle39_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSwitchSymbolLineStyle40_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetSwitchSymbolLineStyle41_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSwitchSymbolTokenStyle42_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("char*");
			return lResult;
		}

		private List<string> GetSwitchSymbolTokenStyle43_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetHitId44_Signature()
		{
			var lResult = new List<string>();
			// Plain int setter with no key, unlike the alignment and offset members above.
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetHitId45_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			// The managed wrapper type and the full native smart-pointer spelling go to CallNative
			// together; the class cast lets null through and throws InvalidCastException for any
			// other object.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
		{
			object[] __Args = new object[] { };
			// Same pattern for the context group, with its own smart-pointer wrapper type and
			// native spelling; no arguments are passed.
			object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
			return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
		}

		public virtual unsafe bool SetSymbolResource(string pSymbolResourceID)
		{
			// The string goes into slot 0 as the managed object; only the char* entry of
			// SetSymbolResource2_Signature describes it as a narrow native string.
			object[] __Args = new object[] { pSymbolResourceID };
			object __RetVal = CallNative(Reference, "SetSymbolResource", SetSymbolResource2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Unboxing the bool throws NullReferenceException if CallNative returns null, and
			// InvalidCastException if it returns some other boxed type.
			return (bool)__RetVal;
		}

		public virtual unsafe string GetSymbolResource()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolResource", GetSymbolResource3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			// A reference cast to string: a null result comes back as null, and any non-string
			// object throws InvalidCastException.
			return (string)__RetVal;
		}

		public virtual unsafe bool SetFillStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetFillStyle", SetFillStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetFillStyle()
		{
			object[] __Args = new object[] { };
			// Reads back the narrow fill style name as a managed string; a null result stays null.
			object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetLineStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetLineStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetTokenText(ref string TokenText)
		{
			object[] __Args = new object[] { TokenText };
			CallNative(Reference, "SetTokenText", SetTokenText8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// SetTokenText takes its text by ref and copies slot 0 back after the call, so a
			// string placed in that slot during the call replaces the caller's value; with the
			// slot unchanged the caller keeps its own string.
			TokenText = (string)__Args[0];
		}

		public virtual unsafe string GetTokenText()
		{
			object[] __Args = new object[] { };
			// The getter takes no arguments and casts the result to string, passing null through.
			object __RetVal = CallNative(Reference, "GetTokenText", GetTokenText9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetTokenFontResource(string pFontId)
		{
			object[] __Args = new object[] { pFontId };
			object __RetVal = CallNative(Reference, "SetTokenFontResource", SetTokenFontResource10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetTokenFontResource()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetTokenFontResource", GetTokenFontResource11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetTokenStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetTokenStyle", SetTokenStyle12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetTokenStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetTokenStyle", GetTokenStyle13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetRotateInPolar(bool bRotate)
		{
			object[] __Args = new object[] { bRotate };
			// The void result of CallNative is discarded; the flag setters in this wrapper report
			// nothing back.
			CallNative(Reference, "SetRotateInPolar", SetRotateInPolar14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetRotateInPolar()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetRotateInPolar", GetRotateInPolar15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetClipSymbol(bool bClipSymbol)
		{
			object[] __Args = new object[] { bClipSymbol };
			// The bool is boxed into slot 0 to match SetClipSymbol16_Signature; the native member
			// returns void.
			CallNative(Reference, "SetClipSymbol", SetClipSymbol16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetClipSymbol()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetClipSymbol", GetClipSymbol17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetAlignmentCoordinateType(CoordinateType eCoordinateType)
		{
			object[] __Args = new object[] { eCoordinateType };
			// The CoordinateType enum value is boxed as that enum type into the single argument
			// slot.
			CallNative(Reference, "SetAlignmentCoordinateType", SetAlignmentCoordinateType18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe CoordinateType GetAlignmentCoordinateType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetAlignmentCoordinateType", GetAlignmentCoordinateType19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
			return (CoordinateType)__RetVal;
		}

		public virtual unsafe void SetAlignmentMaster(int iIndex, HotSpotAlignmentMaster eAlignmentMaster)
		{
			// Slot order must follow the signature: the index first, then the alignment-master
			// enum; swapping them would pair each value with the other's declared native type.
			object[] __Args = new object[] { iIndex, eAlignmentMaster };
			CallNative(Reference, "SetAlignmentMaster", SetAlignmentMaster20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe HotSpotAlignmentMaster GetAlignmentMaster(int iIndex)
		{
			object[] __Args = new object[] { iIndex };
			// The returned object is unboxed to HotSpotAlignmentMaster; a null result throws
			// NullReferenceException.
			object __RetVal = CallNative(Reference, "GetAlignmentMaster", GetAlignmentMaster21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotAlignmentMaster), "CalteVik::IHotSpotObject::HotSpotAlignmentMaster", __Args);
			return (HotSpotAlignmentMaster)__RetVal;
		}

		public virtual unsafe void SetAlignmentRelativePosition(int iIndex, HotSpotRelativePosition eRelativePosition)
		{
			// Same two-slot layout as SetAlignmentMaster, index then enum value.
			object[] __Args = new object[] { iIndex, eRelativePosition };
			CallNative(Reference, "SetAlignmentRelativePosition", SetAlignmentRelativePosition22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe HotSpotRelativePosition GetAlignmentRelativePosition(int iIndex)
		{
			object[] __Args = new object[] { iIndex };
			// Boxes only the key; the enum stored under it comes back as the result.
			object __RetVal = CallNative(Reference, "GetAlignmentRelativePosition", GetAlignmentRelativePosition23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotRelativePosition), "CalteVik::IHotSpotObject::HotSpotRelativePosition", __Args);
			return (HotSpotRelativePosition)__RetVal;
		}

		public virtual unsafe void SetOffsetCoordinateType(CoordinateType eCoordinateType)
		{
			object[] __Args = new object[] { eCoordinateType };
			CallNative(Reference, "SetOffsetCoordinateType", SetOffsetCoordinateType24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe CoordinateType GetOffsetCoordinateType()
		{
			object[] __Args = new object[] { };
			// No arguments; the coordinate type comes back boxed and is unboxed to CoordinateType.
			object __RetVal = CallNative(Reference, "GetOffsetCoordinateType", GetOffsetCoordinateType25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
			return (CoordinateType)__RetVal;
		}

		public virtual unsafe void SetOffset(int iIndex, ref CQuantity Offset)
		{
			// Slot 0 holds the index and slot 1 the offset quantity, in the order of
			// SetOffset26_Signature.
			object[] __Args = new object[] { iIndex, Offset };
			CallNative(Reference, "SetOffset", SetOffset26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Only slot 1 is copied back into the caller's ref variable; the index travels by
			// value, so nothing the call puts into slot 0 reaches the caller.
			Offset = (CQuantity)__Args[1];
		}

		public virtual unsafe CQuantity GetOffset(int iIndex)
		{
			object[] __Args = new object[] { iIndex };
			// Boxes only the index; the CQuantity for that index comes back as the return value.
			object __RetVal = CallNative(Reference, "GetOffset", GetOffset27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
			return (CQuantity)__RetVal;
		}

		public virtual unsafe void SetOutsideBehaviour(MoveDirection eDirection, HotSpotOutsideBehaviour eOutsideBehaviour)
		{
			// Direction first, behaviour second; GetOutsideBehaviour passes the same direction as
			// its only argument to read the value back.
			object[] __Args = new object[] { eDirection, eOutsideBehaviour };
			CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe HotSpotOutsideBehaviour GetOutsideBehaviour(MoveDirection eDirection)
		{
			object[] __Args = new object[] { eDirection };
			// The enum result is unboxed from the object CallNative returns, so a null result
			// throws NullReferenceException.
			object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotOutsideBehaviour), "CalteVik::IHotSpotObject::HotSpotOutsideBehaviour", __Args);
			return (HotSpotOutsideBehaviour)__RetVal;
		}

		public virtual unsafe void SetSwitchEarly(bool bSwitchEarly)
		{
			object[] __Args = new object[] { bSwitchEarly };
			// Boxes the flag and discards CallNative's void result, like SetRotateInPolar and
			// SetClipSymbol.
			CallNative(Reference, "SetSwitchEarly", SetSwitchEarly30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetSwitchEarly()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSwitchEarly", GetSwitchEarly31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetSwitchSymbolResourceHor_Right(string pSymbolResourceID)
		{
			object[] __Args = new object[] { pSymbolResourceID };
			// Like the other narrow-name setters, the native bool result is unboxed and returned;
			// the caller's string is not copied back, since it is not passed by ref.
			object __RetVal = CallNative(Reference, "SetSwitchSymbolResourceHor_Right", SetSwitchSymbolResourceHor_Right32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetSwitchSymbolResourceHor_Right()
		{
			object[] __Args = new object[] { };
			// Returns the stored name cast to string, with null passed through unchanged.
			object __RetVal = CallNative(Reference, "GetSwitchSymbolResourceHor_Right", GetSwitchSymbolResourceHor_Right33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetSwitchSymbolResourceVer_Top(string pSymbolResourceID)
		{
			object[] __Args = new object[] { pSymbolResourceID };
			// Same narrow-name pattern as SetSwitchSymbolResourceHor_Right, forwarding to the
			// native SetSwitchSymbolResourceVer_Top member.
			object __RetVal = CallNative(Reference, "SetSwitchSymbolResourceVer_Top", SetSwitchSymbolResourceVer_Top34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetSwitchSymbolResourceVer_Top()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSwitchSymbolResourceVer_Top", GetSwitchSymbolResourceVer_Top35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetSwitchSymbolResourceCorner_TopRight(string pSymbolResourceID)
		{
			object[] __Args = new object[] { pSymbolResourceID };
			object __RetVal = CallNative(Reference, "SetSwitchSymbolResourceCorner_TopRight", SetSwitchSymbolResourceCorner_TopRight36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetSwitchSymbolResourceCorner_TopRight()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSwitchSymbolResourceCorner_TopRight", GetSwitchSymbolResourceCorner_TopRight37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetSwitchSymbolFillStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			// Forwards the style name to the native switch-symbol fill member and unboxes its bool
			// success result.
			object __RetVal = CallNative(Reference, "SetSwitchSymbolFillStyle", SetSwitchSymbolFillStyle38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetSwitchSymbolFillStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSwitchSymbolFillStyle", GetSwitchSymbolFillStyle39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetSwitchSymbolLineStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetSwitchSymbolLineStyle", SetSwitchSymbolLineStyle40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetSwitchSymbolLineStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSwitchSymbolLineStyle", GetSwitchSymbolLineStyle41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetSwitchSymbolTokenStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetSwitchSymbolTokenStyle", SetSwitchSymbolTokenStyle42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetSwitchSymbolTokenStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSwitchSymbolTokenStyle", GetSwitchSymbolTokenStyle43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetHitId(int iHitId)
		{
			object[] __Args = new object[] { iHitId };
			// The hit id is boxed as an int into slot 0, and the void result of CallNative is
			// dropped.
			CallNative(Reference, "SetHitId", SetHitId44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe int GetHitId()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetHitId", GetHitId45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			// Unboxing to int needs a boxed int: null throws NullReferenceException, and a boxed
			// value of another type throws InvalidCastException.
			return (int)__RetVal;
		}
	}
}
