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
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> LabelFormatterBase1_Signature()
		{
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
			lResult.Add("int");
			return lResult;
		}

		private List<string> GetLeadingDigits4_Signature()
		{
			var lResult = new List<string>();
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
			lResult.Add("CalteVik::ILabelFormatter::AdaptExponents");
			return lResult;
		}

		private List<string> GetAdaptExponents48_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}
	}
}
