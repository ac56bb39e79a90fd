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
		public CalteVik.IHotSpotSymbol* Reference;

		public CIHotSpotSymbol()
		{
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
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetFillStyle4_Signature()
		{
			var lResult = new List<string>();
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
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetTokenFontResource10_Signature()
		{
			var lResult = new List<string>();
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
			lResult.Add("int");
			return lResult;
		}

		private List<string> SetAlignmentRelativePosition22_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("int");
			lResult.Add("CalteVik::IHotSpotObject::HotSpotRelativePosition");
			return lResult;
		}

		private List<string> GetAlignmentRelativePosition23_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("int");
			return lResult;
		}

		private List<string> SetOffsetCoordinateType24_Signature()
		{
			var lResult = new List<string>();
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
	}
}
