namespace DordeNia
{
	using System;
	using System.Collections.Generic;
	using CalteVik;

	///<Summary>subtype implementation for an "Histogram" type</Summary>
	public class CIHistogram : CWrapperHelper, DordeNia.IHistogram
	{
		/// <summary>
		/// This raw pointer is public, so any code built with unsafe enabled may read or replace
		/// it. Each constructor and SetIFReference write it directly.
		/// </summary>
		public unsafe CalteVik.IHistogram* Reference;

		public unsafe CIHistogram()
		{
			bool HandleWasCreated = false;
			try
			{
				// The wrapper starts without a native object. Anything that goes through Reference
				// needs SetIFReference, or a direct write to the public field, first.
				Reference = null;
				// The flag is set only after the assignment. If anything above it threw, the
				// finally block still sees false and calls Dispose(true). Moving this line earlier
				// would skip that cleanup.
				HandleWasCreated = true;
			}
			finally
			{
				// This runs on every exit from the try, normal or exceptional. On the normal path
				// the flag is true and nothing happens, so a fully built wrapper is never disposed
				// here.
				if(!HandleWasCreated)
				{
					Dispose(true);
				}
			}
                }

		public unsafe CIHistogram(IntPtr Arg)
		{
			bool HandleWasCreated = false;
			try
			{
				// The address is reinterpreted without any check. IntPtr.Zero gives a null
				// Reference, the same state the parameterless constructor leaves. Any other value
				// is taken as a pointer to a native histogram.
				Reference = (CalteVik.IHistogram*)(Arg.ToPointer());
				// The flag follows the cast and the store, so a throw from either leaves it false
				// and reaches Dispose(true) below.
				HandleWasCreated = true;
			}
			finally
			{
				if(!HandleWasCreated)
				{
					Dispose(true);
				}
			}
                }
        
		public unsafe CIHistogram(CalteVik.IHistogram* Arg)
		{
			bool HandleWasCreated = false;
			try
			{
				// The pointer is stored as given, null included. No copy of the native object is
				// made, so this wrapper and the caller point at the same native object.
				Reference = Arg;
				// This keeps the same order as the other constructors: the flag must follow the
				// store, so only a failed construction reaches Dispose(true).
				HandleWasCreated = true;
			}
			finally
			{
				if(!HandleWasCreated)
				{
					Dispose(true);
				}
			}
		}

		/// <summary>
		/// This overwrites the pointer only. Nothing here releases or touches the object held
		/// before, and a null argument leaves the wrapper without a native object.
		/// </summary>
		public unsafe void SetIFReference( CalteVik.IHistogram* Arg )
		{
			Reference = Arg;
		}

/// <summary>
/// Each _Signature method returns the native parameter type names of one native method, in
/// parameter order. An empty list means that method takes no parameters. Every call builds a new
/// list, so a caller may change the result without affecting later calls. The trailing number runs
/// from 0 here to 181 at GetBarCount181, one per method in this order.
/// </summary>
private List<string> BaseObject0_Signature()
{
	return new List<string> {};
}

private List<string> ContextGroup1_Signature()
{
	return new List<string> {};
}

private List<string> DisplayObject2_Signature()
{
	return new List<string> {};
}

private List<string> SetBarOrientation3_Signature()
{
	List<string> result = new List<string>();
	// Enum types nested in the native histogram are named with their full scope, and this spelling
	// is kept as written.
	result.Add("CalteVik::IHistogram::BarOrientation");
	return result;
}

/// <summary>
/// Scalar getters list nothing. The native getter takes no parameter, so whatever it yields comes
/// through its return value.
/// </summary>
private List<string> GetBarOrientation4_Signature()
{
	return new List<string> {};
}

private List<string> SetRepresentationMode5_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetRepresentationMode6_Signature()
{
	return new List<string> {};
}

/// <summary>
/// This getter lists a vector of char const* as its parameter. There is no matching setter in this
/// class.
/// </summary>
private List<string> GetRepresentationModes7_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<char const *,std::allocator<char const *> >");
	return result;
}

private List<string> SetUseInnerIndentForPos8_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetUseInnerIndentForPos9_Signature()
{
	return new List<string> {};
}

private List<string> SetUseInnerIndentForValue10_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetUseInnerIndentForValues11_Signature()
{
	return new List<string> {};
}

private List<string> SetMinBarWidth12_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetMinBarWidth13_Signature()
{
	return new List<string> {};
}

private List<string> SetMinBarSpace14_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetMinBarSpace15_Signature()
{
	return new List<string> {};
}

private List<string> SetBarWidthDefault16_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetBarWidthDefault17_Signature()
{
	return new List<string> {};
}

private List<string> SetBarWidths18_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	return result;
}

/// <summary>
/// Unlike the scalar getters, getters for per-bar vectors list the vector type, so the native
/// getter receives the container as a parameter. The matching setter lists the same type.
/// </summary>
private List<string> GetBarWidths19_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	return result;
}

private List<string> SetSpaceToBarRatio20_Signature()
{
	List<string> result = new List<string>();
	result.Add("double");
	return result;
}

private List<string> GetSpaceToBarRatio21_Signature()
{
	return new List<string> {};
}

private List<string> SetOutsideBehaviour22_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::ICoreTypes::OutsideBehaviour");
	return result;
}

private List<string> GetOutsideBehaviour23_Signature()
{
	return new List<string> {};
}

private List<string> SetBarGroundDefault24_Signature()
{
	List<string> result = new List<string>();
	result.Add("double");
	return result;
}

private List<string> GetBarGroundDefault25_Signature()
{
	return new List<string> {};
}

private List<string> SetFillStyleResourceTable26_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetFillStyleResourceTable27_Signature()
{
	return new List<string> {};
}

private List<string> SetLineStyleResourceTable28_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetLineStyleResourceTable29_Signature()
{
	return new List<string> {};
}

private List<string> SetTextStyleResourceTable30_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetTextStyleResourceTable31_Signature()
{
	return new List<string> {};
}

private List<string> SetBarVisibleDefault32_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetBarVisibleDefault33_Signature()
{
	return new List<string> {};
}

private List<string> SetBarVisibles34_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetBarVisibles35_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetStepCurveVisible36_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetStepCurveVisible37_Signature()
{
	return new List<string> {};
}

private List<string> SetStepCurveMode38_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::IHistogram::StepCurveMode");
	return result;
}

private List<string> GetStepCurveMode39_Signature()
{
	return new List<string> {};
}

private List<string> SetStepCurveStyle40_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetStepCurveStyle41_Signature()
{
	return new List<string> {};
}

private List<string> SetBarFillStyleDefault42_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarFillStyleDefault43_Signature()
{
	return new List<string> {};
}

/// <summary>
/// Per-bar styles are vectors of int, while the default form takes a char* string. The default and
/// per-bar setters differ in type and cannot share an entry.
/// </summary>
private List<string> SetBarFillStyles44_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> GetBarFillStyles45_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> SetEdgeVisibleDefault46_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetEdgeVisibleDefault47_Signature()
{
	return new List<string> {};
}

private List<string> SetEdgeVisibles48_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetEdgeVisibles49_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetEdgeLineStyleDefault50_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetEdgeLineStyleDefault51_Signature()
{
	return new List<string> {};
}

private List<string> SetEdgeLineStyles52_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> GetEdgeLineStyles53_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

/// <summary>
/// These are four separate bool parameters, in this order. The getter below lists the same four, so
/// it takes them as parameters rather than returning one value.
/// </summary>
private List<string> SetEdgeFacetsDefault54_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	result.Add("bool");
	result.Add("bool");
	result.Add("bool");
	return result;
}

private List<string> GetEdgeFacetsDefault55_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	result.Add("bool");
	result.Add("bool");
	result.Add("bool");
	return result;
}

/// <summary>
/// The per-bar form keeps the same four-way split, with one bool vector for each entry of
/// SetEdgeFacetsDefault54.
/// </summary>
private List<string> SetEdgeFacets56_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	result.Add("std::vector<bool,std::allocator<bool> >");
	result.Add("std::vector<bool,std::allocator<bool> >");
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetEdgeFacets57_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	result.Add("std::vector<bool,std::allocator<bool> >");
	result.Add("std::vector<bool,std::allocator<bool> >");
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetSwimLaneVisibleDefault58_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetSwimLaneVisibleDefault59_Signature()
{
	return new List<string> {};
}

private List<string> SetSwimLaneVisibles60_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetSwimLaneVisibles61_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetSwimLaneStyleDefault62_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetSwimLaneStyleDefault63_Signature()
{
	return new List<string> {};
}

private List<string> SetSwimLaneStyles64_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> GetSwimLaneStyles65_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> SetPrioritizedStyleIndices66_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> GetPrioritizedStyleIndices67_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> SetLimitMinDefault68_Signature()
{
	List<string> result = new List<string>();
	result.Add("double");
	return result;
}

private List<string> GetLimitMinDefault69_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitMaxDefault70_Signature()
{
	List<string> result = new List<string>();
	result.Add("double");
	return result;
}

private List<string> GetLimitMaxDefault71_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitVisibleDefault72_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetLimitVisibleDefault73_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitVisibles74_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetLimitVisibles75_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetLimitLineVisibleDefault76_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetLimitLineVisibleDefault77_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitLineVisibles78_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetLimitLineVisibles79_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

/// <summary>
/// This setter takes two bool parameters, and the getter and vector forms that follow also take two
/// entries each. Adding or removing one means changing all four lists together.
/// </summary>
private List<string> SetLimitSymbolsVisibleDefault80_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	result.Add("bool");
	return result;
}

private List<string> GetLimitSymbolsVisibleDefault81_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	result.Add("bool");
	return result;
}

private List<string> SetLimitSymbolsVisibles82_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetLimitSymbolsVisibles83_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetLimitLineStyleDefault84_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetLimitLineStyleDefault85_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitLineStyles86_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> GetLimitLineStyles87_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> SetLimitSymbolDefault88_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::IHistogram::LimitSymbol");
	result.Add("CalteVik::IHistogram::LimitSymbol");
	return result;
}

private List<string> GetLimitSymbolDefault89_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::IHistogram::LimitSymbol");
	result.Add("CalteVik::IHistogram::LimitSymbol");
	return result;
}

/// <summary>
/// Inside the vector the enum type carries the enum keyword, while the scalar form above omits it.
/// Each string keeps the native type name exactly as written.
/// </summary>
private List<string> SetLimitSymbols90_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<enum CalteVik::IHistogram::LimitSymbol,std::allocator<enum CalteVik::IHistogram::LimitSymbol> >");
	result.Add("std::vector<enum CalteVik::IHistogram::LimitSymbol,std::allocator<enum CalteVik::IHistogram::LimitSymbol> >");
	return result;
}

private List<string> GetLimitSymbols91_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<enum CalteVik::IHistogram::LimitSymbol,std::allocator<enum CalteVik::IHistogram::LimitSymbol> >");
	result.Add("std::vector<enum CalteVik::IHistogram::LimitSymbol,std::allocator<enum CalteVik::IHistogram::LimitSymbol> >");
	return result;
}

private List<string> SetLimitSymbolSizeDefault92_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetLimitSymbolSizeDefault93_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitSymbolSizes94_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	return result;
}

private List<string> GetLimitSymbolSizes95_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	return result;
}

private List<string> SetUseLimitViolationFillStyleDefault96_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetUseLimitViolationFillStyleDefault97_Signature()
{
	return new List<string> {};
}

private List<string> SetUseLimitViolationFillStyles98_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetUseLimitViolationFillStyles99_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetMarkViolatedPartOnlyDefault100_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetMarkViolatedPartOnlyDefault101_Signature()
{
	return new List<string> {};
}

private List<string> SetMarkViolatedPartOnlys102_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetMarkViolatedPartOnlys103_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetLimitViolationFillStyleDefault104_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetLimitViolationFillStyleDefault105_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitViolationFillStyles106_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> GetLimitViolationFillStyles107_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

/// <summary>
/// The count is an unsigned int, so a negative value cannot be passed.
/// </summary>
private List<string> SetBarTextGroupsCount108_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	return result;
}

private List<string> GetBarTextGroupsCount109_Signature()
{
	return new List<string> {};
}

/// <summary>
/// From here to GetBarTextWidthMode137, every bar-text entry starts with an unsigned int, and the
/// value type follows it.
/// </summary>
private List<string> SetBarTexts110_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	// The element type is a wide string of wchar_t, unlike the narrow char* used for style and
	// resource names.
	result.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
	return result;
}

private List<string> GetBarTexts111_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
	return result;
}

private List<string> SetBarTextPositions112_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<enum CalteVik::IHistogram::BarTextPosition,std::allocator<enum CalteVik::IHistogram::BarTextPosition> >");
	return result;
}

private List<string> GetBarTextPositions113_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<enum CalteVik::IHistogram::BarTextPosition,std::allocator<enum CalteVik::IHistogram::BarTextPosition> >");
	return result;
}

private List<string> SetBarTextOutsideBehaviour114_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::IHistogram::BarTextOutsideBehaviour");
	return result;
}

private List<string> GetBarTextOutsideBehaviour115_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::IHistogram::BarTextOutsideBehaviour");
	return result;
}

private List<string> SetBarTextRefLayoutableItem116_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("char*");
	return result;
}

/// <summary>
/// This getter lists only the leading unsigned int, although its setter also takes a char*.
/// GetBarTextFont125 and GetBarTextStyleDefault129 follow the same pattern.
/// </summary>
private List<string> GetBarTextRefLayoutableItem117_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	return result;
}

private List<string> SetBarTextMaxLengthHint118_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetBarTextMaxLengthHint119_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> SetBarTextOffsets120_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	return result;
}

private List<string> GetBarTextOffsets121_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
	return result;
}

private List<string> SetBarTextOrientation122_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::IHistogram::BarTextOrientation");
	return result;
}

private List<string> GetBarTextOrientation123_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::IHistogram::BarTextOrientation");
	return result;
}

private List<string> SetBarTextFont124_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("char*");
	return result;
}

private List<string> GetBarTextFont125_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	return result;
}

private List<string> SetBarTextStyles126_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> GetBarTextStyles127_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<int,std::allocator<int> >");
	return result;
}

private List<string> SetBarTextStyleDefault128_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("char*");
	return result;
}

private List<string> GetBarTextStyleDefault129_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	return result;
}

private List<string> SetBarTextBackgroundColorMode130_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::IHistogram::BackgroundColorMode");
	return result;
}

private List<string> GetBarTextBackgroundColorMode131_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::IHistogram::BackgroundColorMode");
	return result;
}

private List<string> SetBarTextVisibles132_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> GetBarTextVisibles133_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::vector<bool,std::allocator<bool> >");
	return result;
}

private List<string> SetBarTextEllipsis134_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> GetBarTextEllipsis135_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> SetBarTextWidthMode136_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::IHistogram::TextWidthMode");
	return result;
}

private List<string> GetBarTextWidthMode137_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	result.Add("CalteVik::IHistogram::TextWidthMode");
	return result;
}

private List<string> SetBarIncompleteIndication138_Signature()
{
	List<string> result = new List<string>();
	result.Add("bool");
	return result;
}

private List<string> GetBarIncompleteIndication139_Signature()
{
	return new List<string> {};
}

/// <summary>
/// Indicator texts are wide strings, and both setter and getter list the string type, so the getter
/// takes it as a parameter.
/// </summary>
private List<string> SetBarLeftIncompleteIndicator140_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> GetBarLeftIncompleteIndicator141_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> SetBarRightIncompleteIndicator142_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> GetBarRightIncompleteIndicator143_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> SetBarTopIncompleteIndicator144_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> GetBarTopIncompleteIndicator145_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> SetBarBottomIncompleteIndicator146_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> GetBarBottomIncompleteIndicator147_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
	return result;
}

private List<string> SetBarIncompleteIndicatorFont148_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarIncompleteIndicatorFont149_Signature()
{
	return new List<string> {};
}

private List<string> SetBarIncompleteIndicatorStyle150_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarIncompleteIndicatorStyle151_Signature()
{
	return new List<string> {};
}

private List<string> SetBarLeftIncompleteIndicatorOffset152_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetBarLeftIncompleteIndicatorOffset153_Signature()
{
	return new List<string> {};
}

private List<string> SetBarRightIncompleteIndicatorOffset154_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetBarRightIncompleteIndicatorOffset155_Signature()
{
	return new List<string> {};
}

private List<string> SetBarTopIncompleteIndicatorOffset156_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetBarTopIncompleteIndicatorOffset157_Signature()
{
	return new List<string> {};
}

private List<string> SetBarBottomIncompleteIndicatorOffset158_Signature()
{
	List<string> result = new List<string>();
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetBarBottomIncompleteIndicatorOffset159_Signature()
{
	return new List<string> {};
}

/// <summary>
/// There is no matching setter in this class, and the entries are unsigned short.
/// </summary>
private List<string> GetIncompleteBarsInfo160_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
	return result;
}

/// <summary>
/// Each data-source setter from here to SetEdgeLineStyleData177 takes one char*, and its getter
/// takes none.
/// </summary>
private List<string> SetBarValueData161_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarValueData162_Signature()
{
	return new List<string> {};
}

private List<string> SetBarGroundData163_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarGroundData164_Signature()
{
	return new List<string> {};
}

private List<string> SetBarPosData165_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarPosData166_Signature()
{
	return new List<string> {};
}

private List<string> SetBarPos2Data167_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarPos2Data168_Signature()
{
	return new List<string> {};
}

private List<string> SetBarWidthData169_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarWidthData170_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitMinData171_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetLimitMinData172_Signature()
{
	return new List<string> {};
}

private List<string> SetLimitMaxData173_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetLimitMaxData174_Signature()
{
	return new List<string> {};
}

private List<string> SetBarFillStyleData175_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetBarFillStyleData176_Signature()
{
	return new List<string> {};
}

private List<string> SetEdgeLineStyleData177_Signature()
{
	List<string> result = new List<string>();
	result.Add("char*");
	return result;
}

private List<string> GetEdgeLineStyleData178_Signature()
{
	return new List<string> {};
}

/// <summary>
/// This getter lists a vector of char const* as its parameter, while RemoveMeasData180 below takes
/// no parameters.
/// </summary>
private List<string> GetMeasDataList179_Signature()
{
	List<string> result = new List<string>();
	result.Add("std::vector<char const *,std::allocator<char const *> >");
	return result;
}

private List<string> RemoveMeasData180_Signature()
{
	return new List<string> {};
}

private List<string> GetBarCount181_Signature()
{
	return new List<string> {};
}

	}
}
