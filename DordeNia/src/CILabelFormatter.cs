/*
 * Forwards the settings of a native label formatter, plus a Format call that yields label text,
 * through the inherited CallNative helper. Each public member boxes its arguments into an object
 * array in declared order and passes that array to CallNative. With it go the native member name,
 * a fresh list from the matching *_Signature method, the reflection object of the current method
 * and the expected managed and native return types; the object result is then cast. Members with
 * ref parameters copy their argument slots back after the call, so text or lists placed there
 * reach the caller. Every setter returns a native bool, and the getters return the native value
 * cast to the declared type.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Managed wrapper around a native label formatter pointer. Each *_Signature method returns a
	/// new list of the native parameter types of one member, in call order. An empty list means the
	/// member takes no arguments. The number in each name counts the members of this class from
	/// zero.
	/// </summary>
	public unsafe class CILabelFormatter : CWrapperHelper, ILabelFormatter
	{
		/// <summary>
		/// Raw native address. It is null after the parameterless constructor or when built from
		/// IntPtr.Zero, and nothing in this class frees it.
		/// </summary>
		public CalteVik.ILabelFormatter* Reference;

		/// <summary>
		/// Leaves Reference null, so until SetIFReference supplies a pointer every member hands
		/// CallNative a null Reference.
		/// </summary>
		public CILabelFormatter()
		{
			// This stays false only if the try body throws. The finally block then disposes the
			// base before the exception leaves the constructor, so a half-built wrapper keeps no
			// base resources.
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

		public CILabelFormatter(IntPtr Arg)
		{
			bool lSucceeded = false;
			try
			{
				// ToPointer reinterprets the address as is. Nothing here checks it for null or for
				// the pointed-to type.
				Reference = (CalteVik.ILabelFormatter*)Arg.ToPointer();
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
		/// Takes the typed pointer as is, without calling into it or copying it, so the native
		/// formatter must remain alive while this wrapper is used.
		/// </summary>
		public CILabelFormatter(CalteVik.ILabelFormatter* Arg)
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
		/// The pointer is overwritten in place. The previous native object is neither released nor
		/// disposed here.
		/// </summary>
		public void SetIFReference(CalteVik.ILabelFormatter* Arg)
		{
			Reference = Arg;
		}

		private List<string> BaseObject0_Signature()
		{
			// Built fresh on every call, so edits a caller makes to the returned list never leak
			// into later calls.
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> LabelFormatterBase1_Signature()
		{
			// LabelFormatterBase, like BaseObject, takes nothing and returns a smart-pointer
			// wrapper.
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> Format2_Signature()
		{
			var lResult = new List<string>();
			// These three entries give the native argument order: double, bool, then the string.
			// Reordering them changes the declared signature.
			lResult.Add("double");
			lResult.Add("bool");
			// This spelled-out template is std::wstring, so the text uses wchar_t units. The char*
			// members of CIHotSpotSymbol use narrow strings instead.
			lResult.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			return lResult;
		}

		private List<string> SetLeadingDigits3_Signature()
		{
			var lResult = new List<string>();
			// One int entry, lining up with the Int32 that SetLeadingDigits boxes; the
			// trailing-digit, exponent, offset, trailing-zero, significant-digit and
			// format-change-control setters share this shape.
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetLeadingDigits4_Signature()
		{
			var lResult = new List<string>();
			// Getters of the int settings carry no arguments and return the value as a boxed int
			// to unbox.
			return lResult;
		}

		private List<string> SetTrailingDigits5_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetTrailingDigits6_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetLabelFormat7_Signature()
		{
			var lResult = new List<string>();
			// Nested native enums are written with their full scope so the name matches the native
			// declaration exactly.
			lResult.Add("CalteVik::ILabelFormatter::Labelformat");
			return lResult;
		}

		private List<string> GetLabelFormat8_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetBaseExponent9_Signature()
		{
			var lResult = new List<string>();
			// Base and fixed exponent settings each carry one int, matching the Int32 parameter of
			// their managed setters.
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetBaseExponent10_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetFixedExponent11_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetFixedExponent12_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetPrefixNotation13_Signature()
		{
			var lResult = new List<string>();
			// Another nested enum of the native formatter, written with its full scope like
			// Labelformat.
			lResult.Add("CalteVik::ILabelFormatter::PrefixNotation");
			return lResult;
		}

		private List<string> GetPrefixNotation14_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetUnitString15_Signature()
		{
			var lResult = new List<string>();
			// Unit, prepend, per-division and invalid strings all use this wide string type, the
			// same as the label text of Format, and each of their managed setters takes the string
			// by ref.
			lResult.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			return lResult;
		}

		private List<string> GetUnitString16_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetPrependString17_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			return lResult;
		}

		private List<string> GetPrependString18_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetPerDivisionString19_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			return lResult;
		}

		private List<string> GetPerDivisionString20_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetUseUnitInPerDivisionString21_Signature()
		{
			var lResult = new List<string>();
			// The bool settings each take one native bool matching the managed bool parameter of
			// their setter.
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetUseUnitInPerDivisionString22_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetInvalidString23_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			return lResult;
		}

		private List<string> GetInvalidString24_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetReferenceVal25_Signature()
		{
			var lResult = new List<string>();
			// Double precision, matching the managed double of SetReferenceVal, so the value is
			// passed without narrowing.
			lResult.Add("double");
			return lResult;
		}

		private List<string> GetReferenceVal26_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSeparateUnitFromValue27_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetSeparateUnitFromValue28_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetStringValueListOffset29_Signature()
		{
			var lResult = new List<string>();
			// One int entry for the Int32 that SetStringValueListOffset boxes; nothing on the
			// managed side limits its range, so negative values are passed as they are.
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetStringValueListOffset30_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetMaxTrailingZeros31_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetMaxTrailingZeros32_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetResolution33_Signature()
		{
			var lResult = new List<string>();
			// Same double shape as the reference value, for SetResolution.
			lResult.Add("double");
			return lResult;
		}

		private List<string> GetResolution34_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetForceSign35_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetForceSign36_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSignificantDigits37_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetSignificantDigits38_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetSignificantDigitsLimitedByResolution39_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetSignificantDigitsLimitedByResolution40_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetFormatChangeControl41_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetFormatChangeControl42_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetModuloValue43_Signature()
		{
			var lResult = new List<string>();
			// This is float, unlike the double setters in this class, so a double value is
			// narrowed. For example, 0.1 arrives as 0.100000001490116.
			lResult.Add("float");
			return lResult;
		}

		private List<string> GetModuloValue44_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetShowModulo45_Signature()
		{
			var lResult = new List<string>();
			// Nested native enum; SetShowModulo boxes its managed ShowModulo value into the single
			// slot that matches it.
			lResult.Add("CalteVik::ILabelFormatter::ShowModulo");
			return lResult;
		}

		private List<string> GetShowModulo46_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetAdaptExponents47_Signature()
		{
			var lResult = new List<string>();
			// Nested native enum; SetAdaptExponents boxes its AdaptExponents value into the
			// matching slot.
			lResult.Add("CalteVik::ILabelFormatter::AdaptExponents");
			return lResult;
		}

		private List<string> GetAdaptExponents48_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		/// <summary>
		/// Unlike the lResult builders above, this one writes the generic list type out in full,
		/// yet it likewise returns a new list per call. Its single entry is a vector of narrow char
		/// const* pointers, one per managed string.
		/// </summary>
		private System.Collections.Generic.List<string> SetStringValueList49_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("std::vector<char const *,std::allocator<char const *> >");
			return Signature;
		}

		public virtual unsafe bool SetStringValueList(ref List<string> stringValues)
		{
			// The caller's list is boxed into slot 0; CallNative receives the list object itself,
			// not a copy made here.
			object[] __Args = new object[] { stringValues };
			object __RetVal = CallNative(Reference, "SetStringValueList", SetStringValueList49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Slot 0 is copied back into the caller's variable, so a different list placed in the
			// slot during the call replaces the caller's; an untouched slot leaves the caller
			// holding the same list, with any changes made to its contents.
			stringValues = (List<string>)__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> GetStringValueList50_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			// Same single vector entry as the setter, because the getter receives the caller's
			// list as its only argument and returns void.
			Signature.Add("std::vector<char const *,std::allocator<char const *> >");
			return Signature;
		}

		public virtual unsafe void GetStringValueList(ref List<string> stringValues)
		{
			object[] __Args = new object[] { stringValues };
			CallNative(Reference, "GetStringValueList", GetStringValueList50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The void return leaves slot 0 as the only way results reach the caller: whatever
			// list is there after the call is written into the ref variable, so passing null gets
			// back whatever the slot then holds, null included.
			stringValues = (List<string>)__Args[0];
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			// Returns the base object through its smart-pointer wrapper; the class cast passes
			// null through and throws InvalidCastException for other types.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CLabelFormatterBase_ILabelFormatterBase LabelFormatterBase()
		{
			object[] __Args = new object[] { };
			// Same pattern for the label formatter base, with its own wrapper type and native
			// smart-pointer spelling.
			object __RetVal = CallNative(Reference, "LabelFormatterBase", LabelFormatterBase1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatterBase_ILabelFormatterBase), "CalteVik::CSmartPtr<CalteVik::CLabelFormatterBase,CalteVik::ILabelFormatterBase>", __Args);
			return (CSmartPtr_CLabelFormatterBase_ILabelFormatterBase)__RetVal;
		}

		public virtual unsafe bool Format(double dValue, bool bPerDivision, ref string sLabel)
		{
			// dValue, bPerDivision and sLabel fill slots 0 to 2 in the order Format2_Signature
			// declares.
			object[] __Args = new object[] { dValue, bPerDivision, sLabel };
			object __RetVal = CallNative(Reference, "Format", Format2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Only slot 2 is read back, so the caller's label becomes whatever string sits there
			// after the call; the value and the per-division flag are passed by value and never
			// copied back.
			sLabel = (string)__Args[2];
			// The success flag is unboxed from the separate return object, independent of the
			// label slot.
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetLeadingDigits(Int32 nLeadingDigits)
		{
			object[] __Args = new object[] { nLeadingDigits };
			// The Int32 is boxed into slot 0 and the native bool result unboxed; a null result
			// throws NullReferenceException.
			object __RetVal = CallNative(Reference, "SetLeadingDigits", SetLeadingDigits3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Int32 GetLeadingDigits()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLeadingDigits", GetLeadingDigits4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
			// Unboxing to Int32 requires a boxed int: a null result throws NullReferenceException,
			// and any other boxed type throws InvalidCastException.
			return (Int32)__RetVal;
		}

		public virtual unsafe bool SetTrailingDigits(Int32 nTrailingDigits)
		{
			object[] __Args = new object[] { nTrailingDigits };
			object __RetVal = CallNative(Reference, "SetTrailingDigits", SetTrailingDigits5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Int32 GetTrailingDigits()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetTrailingDigits", GetTrailingDigits6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
			return (Int32)__RetVal;
		}

		public virtual unsafe bool SetLabelFormat(Labelformat eLabelFormat)
		{
			object[] __Args = new object[] { eLabelFormat };
			// The Labelformat enum is boxed as its own enum type into the single slot.
			object __RetVal = CallNative(Reference, "SetLabelFormat", SetLabelFormat7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Labelformat GetLabelFormat()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLabelFormat", GetLabelFormat8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Labelformat), "CalteVik::ILabelFormatter::Labelformat", __Args);
			// Unboxes the returned object to Labelformat; a null result throws
			// NullReferenceException.
			return (Labelformat)__RetVal;
		}

		public virtual unsafe bool SetBaseExponent(Int32 nBaseExponent)
		{
			object[] __Args = new object[] { nBaseExponent };
			object __RetVal = CallNative(Reference, "SetBaseExponent", SetBaseExponent9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Int32 GetBaseExponent()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetBaseExponent", GetBaseExponent10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
			return (Int32)__RetVal;
		}

		public virtual unsafe bool SetFixedExponent(Int32 nFixedExponent)
		{
			object[] __Args = new object[] { nFixedExponent };
			object __RetVal = CallNative(Reference, "SetFixedExponent", SetFixedExponent11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Int32 GetFixedExponent()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetFixedExponent", GetFixedExponent12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
			return (Int32)__RetVal;
		}

		public virtual unsafe bool SetPrefixNotation(PrefixNotation ePrefixNotation)
		{
			object[] __Args = new object[] { ePrefixNotation };
			object __RetVal = CallNative(Reference, "SetPrefixNotation", SetPrefixNotation13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// The PrefixNotation value is boxed as its enum type, and the native bool result is
			// unboxed.
			return (bool)__RetVal;
		}

		public virtual unsafe PrefixNotation GetPrefixNotation()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetPrefixNotation", GetPrefixNotation14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(PrefixNotation), "CalteVik::ILabelFormatter::PrefixNotation", __Args);
			return (PrefixNotation)__RetVal;
		}

		public virtual unsafe bool SetUnitString(ref string sUnitString)
		{
			object[] __Args = new object[] { sUnitString };
			object __RetVal = CallNative(Reference, "SetUnitString", SetUnitString15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// The unit text is passed by ref, so slot 0 is copied back into sUnitString after the
			// call; with the slot unchanged, the caller keeps the same string.
			sUnitString = (string)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe string GetUnitString()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetUnitString", GetUnitString16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			// Getter with no arguments; the result is cast to string, so null comes back as null
			// and a non-string object throws InvalidCastException.
			return (string)__RetVal;
		}

		public virtual unsafe bool SetPrependString(ref string sPrependString)
		{
			object[] __Args = new object[] { sPrependString };
			object __RetVal = CallNative(Reference, "SetPrependString", SetPrependString17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Same ref copy-back as SetUnitString, for the prepend text.
			sPrependString = (string)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe string GetPrependString()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetPrependString", GetPrependString18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetPerDivisionString(ref string sPerDivisionString)
		{
			object[] __Args = new object[] { sPerDivisionString };
			object __RetVal = CallNative(Reference, "SetPerDivisionString", SetPerDivisionString19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Same ref copy-back for the per-division text.
			sPerDivisionString = (string)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe string GetPerDivisionString()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetPerDivisionString", GetPerDivisionString20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetUseUnitInPerDivisionString(bool bUseUnitInPerDivisionString)
		{
			object[] __Args = new object[] { bUseUnitInPerDivisionString };
			object __RetVal = CallNative(Reference, "SetUseUnitInPerDivisionString", SetUseUnitInPerDivisionString21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Forwards one bool and returns the native success flag, like the other bool settings.
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetUseUnitInPerDivisionString()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetUseUnitInPerDivisionString", GetUseUnitInPerDivisionString22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetInvalidString(ref string sInvalidString)
		{
			object[] __Args = new object[] { sInvalidString };
			object __RetVal = CallNative(Reference, "SetInvalidString", SetInvalidString23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Same ref copy-back for the text of the invalid-string setting.
			sInvalidString = (string)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe string GetInvalidString()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetInvalidString", GetInvalidString24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetReferenceVal(double dReferenceValue)
		{
			object[] __Args = new object[] { dReferenceValue };
			// The double goes through boxed as is; the native bool result is unboxed for the
			// caller.
			object __RetVal = CallNative(Reference, "SetReferenceVal", SetReferenceVal25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe double GetReferenceVal()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetReferenceVal", GetReferenceVal26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			// Unboxing to double needs a boxed double; a boxed float or int would throw
			// InvalidCastException.
			return (double)__RetVal;
		}

		public virtual unsafe bool SetSeparateUnitFromValue(bool bSeparateUnitFromValue)
		{
			object[] __Args = new object[] { bSeparateUnitFromValue };
			object __RetVal = CallNative(Reference, "SetSeparateUnitFromValue", SetSeparateUnitFromValue27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetSeparateUnitFromValue()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSeparateUnitFromValue", GetSeparateUnitFromValue28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Reads the flag back; a null result would throw NullReferenceException on unboxing.
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetStringValueListOffset(Int32 iOffset)
		{
			object[] __Args = new object[] { iOffset };
			// Any Int32, negative ones included, is forwarded without a range check on the managed
			// side.
			object __RetVal = CallNative(Reference, "SetStringValueListOffset", SetStringValueListOffset29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Int32 GetStringValueListOffset()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetStringValueListOffset", GetStringValueListOffset30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
			return (Int32)__RetVal;
		}

		public virtual unsafe bool SetMaxTrailingZeros(Int32 nMaxTrailingZeros)
		{
			object[] __Args = new object[] { nMaxTrailingZeros };
			// The trailing-zero limit travels as an Int32 with no range check here; the returned
			// bool carries the native answer.
			object __RetVal = CallNative(Reference, "SetMaxTrailingZeros", SetMaxTrailingZeros31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Int32 GetMaxTrailingZeros()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetMaxTrailingZeros", GetMaxTrailingZeros32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
			return (Int32)__RetVal;
		}

		public virtual unsafe bool SetResolution(double dResolution)
		{
			object[] __Args = new object[] { dResolution };
			// Forwards the resolution as a double and returns the native success flag.
			object __RetVal = CallNative(Reference, "SetResolution", SetResolution33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe double GetResolution()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetResolution", GetResolution34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe bool SetForceSign(bool bForceSign)
		{
			object[] __Args = new object[] { bForceSign };
			// Boxes the flag into slot 0 and unboxes the native bool result.
			object __RetVal = CallNative(Reference, "SetForceSign", SetForceSign35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetForceSign()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetForceSign", GetForceSign36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetSignificantDigits(Int32 nSignificantDigits)
		{
			object[] __Args = new object[] { nSignificantDigits };
			// Forwards the digit count as an Int32; whether the value is accepted is reported
			// through the returned bool.
			object __RetVal = CallNative(Reference, "SetSignificantDigits", SetSignificantDigits37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Int32 GetSignificantDigits()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSignificantDigits", GetSignificantDigits38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
			return (Int32)__RetVal;
		}

		public virtual unsafe bool SetSignificantDigitsLimitedByResolution(bool bSignificantDigitsLimitedByResolution)
		{
			object[] __Args = new object[] { bSignificantDigitsLimitedByResolution };
			// Same one-bool pattern; this setting and the significant-digit count are sent by
			// separate calls.
			object __RetVal = CallNative(Reference, "SetSignificantDigitsLimitedByResolution", SetSignificantDigitsLimitedByResolution39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetSignificantDigitsLimitedByResolution()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSignificantDigitsLimitedByResolution", GetSignificantDigitsLimitedByResolution40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetFormatChangeControl(Int32 nFormatChangeControl)
		{
			object[] __Args = new object[] { nFormatChangeControl };
			// Forwards the int control value unchanged and returns the native bool.
			object __RetVal = CallNative(Reference, "SetFormatChangeControl", SetFormatChangeControl41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe Int32 GetFormatChangeControl()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetFormatChangeControl", GetFormatChangeControl42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
			return (Int32)__RetVal;
		}

		/// <summary>
		/// The parameter is float, so a caller holding a double needs an explicit cast, as C# has
		/// no implicit double-to-float conversion.
		/// </summary>
		public virtual unsafe bool SetModuloValue(float fModuloVal)
		{
			object[] __Args = new object[] { fModuloVal };
			object __RetVal = CallNative(Reference, "SetModuloValue", SetModuloValue43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe float GetModuloValue()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetModuloValue", GetModuloValue44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
			// Unboxing to float needs a boxed float; a boxed double would throw
			// InvalidCastException rather than convert.
			return (float)__RetVal;
		}

		public virtual unsafe bool SetShowModulo(ShowModulo eShowModulo)
		{
			object[] __Args = new object[] { eShowModulo };
			// The ShowModulo enum value is boxed into slot 0 to match SetShowModulo45_Signature.
			object __RetVal = CallNative(Reference, "SetShowModulo", SetShowModulo45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe ShowModulo GetShowModulo()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetShowModulo", GetShowModulo46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ShowModulo), "CalteVik::ILabelFormatter::ShowModulo", __Args);
			return (ShowModulo)__RetVal;
		}

		public virtual unsafe bool SetAdaptExponents(AdaptExponents eAdaptExponents)
		{
			object[] __Args = new object[] { eAdaptExponents };
			// The AdaptExponents value is boxed into slot 0, and the native bool is unboxed for
			// the caller.
			object __RetVal = CallNative(Reference, "SetAdaptExponents", SetAdaptExponents47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe AdaptExponents GetAdaptExponents()
		{
			object[] __Args = new object[] { };
			// The AdaptExponents result is unboxed from the returned object; a null result throws
			// NullReferenceException.
			object __RetVal = CallNative(Reference, "GetAdaptExponents", GetAdaptExponents48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AdaptExponents), "CalteVik::ILabelFormatter::AdaptExponents", __Args);
			return (AdaptExponents)__RetVal;
		}
	}
}
