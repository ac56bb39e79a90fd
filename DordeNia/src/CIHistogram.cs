/*
 * Wraps one native histogram, held only as a raw pointer, behind the managed DordeNia.IHistogram
 * interface. Each public method boxes its arguments into an object array and passes that array to
 * CallNative from CWrapperHelper. With it go the stored pointer, the native method name, the
 * native parameter type names from a matching private _Signature method, the method's own
 * reflection info, and its managed and native return types. Afterwards, ref parameters are
 * reloaded from their array slots and the returned object is cast to the managed return type. The
 * pointer is the only state, so it must be set before forwarding calls can reach a native
 * histogram.
 */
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

		/// <summary>
		/// Builds a wrapper with no native object behind it. Every forwarding method can still be
		/// called afterwards, but each one then passes a null Reference to CallNative. A pointer
		/// has to be supplied before calls reach a native histogram.
		/// </summary>
		public unsafe CIHistogram()
		{
			// The flag is a local, not a field, so it says nothing about the object once
			// construction ends. Its only reader is the finally block below. The same pattern,
			// with the same name, is repeated in each of the three constructors.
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
					// Dispose comes from CWrapperHelper. After it returns, the exception that
					// skipped the flag keeps propagating, because finally does not catch it. The
					// caller therefore never receives this half-built object.
					Dispose(true);
				}
			}
                }

		/// <summary>
		/// Takes the native address as an IntPtr and turns it into a typed pointer inside the
		/// constructor. A caller can therefore pass an address without an unsafe context of its
		/// own.
		/// </summary>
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
					// Reached only when the cast or the store threw. As in the parameterless
					// constructor, the exception then leaves the constructor and no wrapper
					// reaches the caller.
					Dispose(true);
				}
			}
                }
        
		/// <summary>
		/// Takes a native pointer that is already typed. Producing one needs an unsafe context in
		/// the caller, unlike the IntPtr overload. For the same address, the two overloads leave
		/// the wrapper in the same state.
		/// </summary>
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
			// Reference is the only field, and every forwarding method reads it at call time. The
			// next call after this store is therefore sent with the new pointer, and nothing
			// caches the earlier one.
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
	// The first three entries list nothing. BaseObject, ContextGroup and DisplayObject each pass
	// an empty argument array, so the argument count and the entry count agree at zero.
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
	// SetRepresentationMode pairs this native char* with a managed string. The same char* entry
	// stands for every narrow identifier in the class: styles, fonts, resource tables, layoutable
	// items and data sources. Wide text uses the std::basic_string of wchar_t form instead.
	result.Add("char*");
	return result;
}

private List<string> GetRepresentationMode6_Signature()
{
	// GetRepresentationMode lists nothing and returns char*, so the current mode arrives as the
	// return value. The list of modes in GetRepresentationModes7 comes through a parameter
	// instead.
	return new List<string> {};
}

/// <summary>
/// This getter lists a vector of char const* as its parameter. There is no matching setter in this
/// class.
/// </summary>
private List<string> GetRepresentationModes7_Signature()
{
	List<string> result = new List<string>();
	// GetRepresentationModes puts its List<string> in this slot and also returns an int. One call
	// therefore exchanges a container through its parameter and yields a separate scalar result.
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
	// A scalar getter with no entries. The bool comes back only through the return value, which
	// GetUseInnerIndentForPos unboxes.
	return new List<string> {};
}

private List<string> SetUseInnerIndentForValue10_Signature()
{
	List<string> result = new List<string>();
	// This setter's name ends in Value, while its getter's ends in Values. Each wrapper forwards
	// its own spelling as the native name, so the two strings differ. Renaming either wrapper's
	// string changes which native method is asked for.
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
	// The native parameter is a plain CQuantity, yet SetMinBarWidth takes its argument by ref and
	// copies slot 0 back after the call. The list only names the type and says nothing about that
	// write-back.
	result.Add("CalteVik::CQuantity");
	return result;
}

private List<string> GetMinBarWidth13_Signature()
{
	// Empty, like every scalar CQuantity getter here. GetMinBarWidth receives the quantity only as
	// the return value, while its setter sends one in the array.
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
	// This setter and GetBarWidths19 list the identical vector type, and both wrappers pass a
	// List<CQuantity> by ref. The two differ only in the name they send and in which signature
	// method supplies this list.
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
	// A plain double. SetSpaceToBarRatio boxes it, and GetSpaceToBarRatio later unboxes the
	// returned object as double.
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
	// This enum is scoped to ICoreTypes, not to IHistogram like the other enums here. The managed
	// parameter type is written as OutsideBehaviour with no prefix. This string and the return
	// type string in GetOutsideBehaviour are the only places that scope appears.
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
	// The ground default is a single double, the same type as the space-to-bar ratio and the two
	// limit defaults.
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
	// Each of the three resource-table setters lists one char*, and their getters list nothing. An
	// identifier goes in as a parameter and comes back as a return value.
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
	// Per-bar visibility crosses as a vector of bool. SetBarVisibles and GetBarVisibles pair it
	// with a managed List<bool> passed by ref.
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
	// StepCurveMode is another enum nested in the native histogram and is written with its full
	// scope, like BarOrientation. The managed wrapper uses the unscoped StepCurveMode type.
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
	// The step-curve style is an identifier string, not an int index, so it shares the char* form
	// of the default style setters.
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
	// Both per-bar fill style lists hold int on each side: the wrappers pass a List<int>, the same
	// element type as this entry. The default form exchanges a char* identifier instead.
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
	// The same bool vector type as the bar and swim-lane visibility lists. Only the name sent with
	// it marks it as the edge setting.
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
	// The default edge line style is one char* identifier, while the per-bar form in
	// SetEdgeLineStyles52 uses an int vector.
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
	// All four entries are bool, so this list alone cannot tell top from ground. That meaning
	// lives only in the wrapper's array order: bTop, bGround, bEdge1 and bEdge2 in slots 0 to 3.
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
	// The same four-slot order as the scalar form. vectTop, vectGround, vectEdge1 and vectEdge2
	// sit in slots 0 to 3 of the wrapper's array.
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
	// Swim-lane visibility repeats the pattern of a default plus a vector: the vector form is
	// here, and the single bool is in SetSwimLaneVisibleDefault58.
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
	// Unlike the default-and-per-bar pairs around it, prioritized style indices have only this
	// vector form. Setter and getter both list it.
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
	// The minimum and maximum limit defaults are separate single-double setters, not one call with
	// two parameters.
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
	// Symbol 1 comes first and symbol 2 second. SetLimitSymbolsVisibleDefault fills its array in
	// the same order.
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
	// Two LimitSymbol entries, one per symbol. SetLimitSymbolDefault passes eLimitSymbol1 in slot
	// 0 and eLimitSymbol2 in slot 1, and the getter reads them back from those same slots.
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
	// GetLimitSymbols and SetLimitSymbols pair these enum vectors with List<int> on the managed
	// side. Each limit symbol therefore sits in the C# list as an integer, not as a LimitSymbol
	// value.
	result.Add("std::vector<enum CalteVik::IHistogram::LimitSymbol,std::allocator<enum CalteVik::IHistogram::LimitSymbol> >");
	result.Add("std::vector<enum CalteVik::IHistogram::LimitSymbol,std::allocator<enum CalteVik::IHistogram::LimitSymbol> >");
	return result;
}

private List<string> SetLimitSymbolSizeDefault92_Signature()
{
	List<string> result = new List<string>();
	// The symbol size default is listed as a CQuantity by value, though SetLimitSymbolSizeDefault
	// passes it by ref and copies it back.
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
	// Per-bar limit violation fill styles are int values, matching the other per-bar style vectors
	// in this class.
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
	// The getter sends the same pair, index first. GetBarTexts copies back only the vector slot,
	// because the index is a by-value uint.
	result.Add("unsigned int");
	result.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
	return result;
}

private List<string> SetBarTextPositions112_Signature()
{
	List<string> result = new List<string>();
	result.Add("unsigned int");
	// GetBarTextPositions and SetBarTextPositions pass a List<int> for this vector of enum
	// BarTextPosition. It is the same pairing of integers with native enum elements used for limit
	// symbols.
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
	// A scalar enum after the index. The setter passes it by value with no write-back. The getter
	// lists the same type, takes it by ref and copies slot 1 back.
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
	// Here CQuantity follows the index, and SetBarTextMaxLengthHint takes it by value. The
	// non-indexed CQuantity setters, such as SetMinBarWidth, take theirs by ref.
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
	// BarTextOrientation follows the index as a single scalar enum, in the same shape as the
	// bar-text outside behaviour pair.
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
	// Indexed style vectors keep int elements, like the non-indexed per-bar style vectors.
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
	// BackgroundColorMode is a scalar enum after the index. Its getter lists the same two entries
	// and takes the enum by ref.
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
	// Per-bar-text visibility is a bool vector after the index, exchanged with a List<bool> by
	// both wrappers.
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
	// A single wide string, not a vector. SetBarTextEllipsis and GetBarTextEllipsis both take the
	// managed string by ref and copy slot 1 back.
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
	// TextWidthMode is the last scalar enum in the indexed block, listed identically for setter
	// and getter.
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
	// The bottom indicator uses the same wide-string type as the left, right and top indicators,
	// with one entry for setter and getter alike.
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
	// The incomplete-indicator font is a char* identifier. Unlike the narrow style setters near
	// the top, its wrapper returns the native bool result.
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
	// Each of the four indicator offsets is a single CQuantity. The setters take it by ref and
	// copy it back, while the getters list nothing and return the value.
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
	// GetIncompleteBarsInfo pairs this vector with a managed List<ushort>, the C# name for an
	// unsigned 16-bit integer.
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
	// Bar width as a data source is set by identifier, apart from the quantity setters
	// SetBarWidthDefault and SetBarWidths near the top.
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
	// The minimum and maximum limit sources are set separately, like the two limit defaults, each
	// with its own char* identifier.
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
	// RemoveMeasData lists nothing, and its wrapper sends an empty array, so no identifier is
	// passed with the call.
	return new List<string> {};
}

private List<string> GetBarCount181_Signature()
{
	// GetBarCount lists nothing. The count comes back only as the return value, native unsigned
	// int, unboxed to uint.
	return new List<string> {};
}

/// <summary>
/// BaseObject writes its native return type as the full smart-pointer template, and the result is
/// cast to CSmartPtr_CBaseObject_IBaseObject. A result of another runtime type throws
/// InvalidCastException. A null result throws NullReferenceException only if that type is a struct.
/// </summary>
public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
{
   // Even with no parameters an empty array is built. CallNative then receives an argument array
   // whose length matches the zero entries of BaseObject0_Signature.
   object[] __Args = new object[] { };
   // GetCurrentMethod is evaluated inside this method, so the reflection object passed describes
   // BaseObject itself, with its declaring type and parameter list. Each wrapper passes its own
   // reflection object in the same way.
   object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
   return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
}

public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
{
   object[] __Args = new object[] { };
   // ContextGroup has the same shape as BaseObject. Only the name string, the signature method and
   // the smart-pointer types on both sides change.
   object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
   return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
}

public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
{
   object[] __Args = new object[] { };
   // DisplayObject completes the three accessors. Its native return type string names
   // CDisplayObject and IDisplayObject as the template arguments.
   object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
   return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
}

public virtual unsafe void SetBarOrientation(BarOrientation eBarOrientation)
{
   // The managed enum is boxed as BarOrientation. Turning it into the native enum named in
   // SetBarOrientation3_Signature is left to CallNative.
   object[] __Args = new object[] { eBarOrientation };
   // With typeof(void) and the native type void, any value CallNative returns is discarded, since
   // nothing here stores it.
   CallNative(Reference, "SetBarOrientation", SetBarOrientation3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe BarOrientation GetBarOrientation()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarOrientation", GetBarOrientation4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(BarOrientation), "CalteVik::IHistogram::BarOrientation", __Args);
   // Unboxing to BarOrientation throws NullReferenceException if CallNative yields null. It throws
   // InvalidCastException if CallNative yields a boxed value of an unrelated type.
   return (BarOrientation)__RetVal;
}

public virtual unsafe bool SetRepresentationMode(string pRepresentationMode)
{
   object[] __Args = new object[] { pRepresentationMode };
   // Unlike most setters in this class, SetRepresentationMode asks for a native bool and hands it
   // back. The caller therefore sees the native result of the call.
   object __RetVal = CallNative(Reference, "SetRepresentationMode", SetRepresentationMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetRepresentationMode()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetRepresentationMode", GetRepresentationMode6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   // A cast to string passes null through unchanged. A null result from CallNative reaches the
   // caller as null rather than throwing.
   return (string)__RetVal;
}

public virtual unsafe int GetRepresentationModes(ref System.Collections.Generic.List<string> modes)
{
   object[] __Args = new object[] { modes };
   object __RetVal = CallNative(Reference, "GetRepresentationModes", GetRepresentationModes7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
   // Slot 0 is read back after the call, so modes ends up as whatever object the slot then holds.
   // That is the same list if CallNative left the slot alone, or another if it replaced it.
   // Passing null puts null in the slot, and the cast back keeps it null unless something replaced
   // it.
   modes = (System.Collections.Generic.List<string>)__Args[0];
   // The int result is unboxed separately from the list, after the write-back, so both reach the
   // caller from one native call.
   return (int)__RetVal;
}

public virtual unsafe void SetUseInnerIndentForPos(bool bUseInnerIndent)
{
   object[] __Args = new object[] { bUseInnerIndent };
   // A by-value bool is boxed into slot 0. Nothing is copied back, and the void return sends no
   // result to the caller.
   CallNative(Reference, "SetUseInnerIndentForPos", SetUseInnerIndentForPos8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetUseInnerIndentForPos()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetUseInnerIndentForPos", GetUseInnerIndentForPos9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetUseInnerIndentForValue(bool bUseInnerIndent)
{
   object[] __Args = new object[] { bUseInnerIndent };
   CallNative(Reference, "SetUseInnerIndentForValue", SetUseInnerIndentForValue10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetUseInnerIndentForValues()
{
   object[] __Args = new object[] { };
   // Forwards the plural spelling GetUseInnerIndentForValues, which matches this wrapper's own
   // name rather than its setter's.
   object __RetVal = CallNative(Reference, "GetUseInnerIndentForValues", GetUseInnerIndentForValues11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetMinBarWidth(ref CQuantity minBarWidth)
{
   // If CQuantity is a value type, placing minBarWidth in the array boxes a copy. Changes to that
   // copy reach the caller only through the cast back two lines below.
   object[] __Args = new object[] { minBarWidth };
   CallNative(Reference, "SetMinBarWidth", SetMinBarWidth12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // The copy back runs even though this is a setter. With an unchanged slot, the caller's
   // variable is simply assigned the value it passed in.
   minBarWidth = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetMinBarWidth()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMinBarWidth", GetMinBarWidth13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   // No argument is sent, and the quantity comes back only as the return value, cast to CQuantity.
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetMinBarSpace(ref CQuantity minBarSpace)
{
   object[] __Args = new object[] { minBarSpace };
   CallNative(Reference, "SetMinBarSpace", SetMinBarSpace14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   minBarSpace = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetMinBarSpace()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMinBarSpace", GetMinBarSpace15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetBarWidthDefault(ref CQuantity barWidth)
{
   // SetBarWidthDefault has the same ref-and-copy-back shape as SetMinBarWidth and SetMinBarSpace,
   // each sending one CQuantity in slot 0.
   object[] __Args = new object[] { barWidth };
   CallNative(Reference, "SetBarWidthDefault", SetBarWidthDefault16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   barWidth = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetBarWidthDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarWidthDefault", GetBarWidthDefault17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetBarWidths(ref System.Collections.Generic.List<CQuantity> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "SetBarWidths", SetBarWidths18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // The reference copied back is whatever sits in slot 0 after the call. The caller's variable
   // may point at a different list than it passed if CallNative replaced the slot.
   vect = (System.Collections.Generic.List<CQuantity>)__Args[0];
}

public virtual unsafe void GetBarWidths(ref System.Collections.Generic.List<CQuantity> vect)
{
   object[] __Args = new object[] { vect };
   // GetBarWidths has the same shape as SetBarWidths: the caller's list goes in and slot 0 comes
   // out. Only the name and signature tell the two apart.
   CallNative(Reference, "GetBarWidths", GetBarWidths19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<CQuantity>)__Args[0];
}

public virtual unsafe void SetSpaceToBarRatio(double dSpace2BarRatio)
{
   object[] __Args = new object[] { dSpace2BarRatio };
   // dSpace2BarRatio is boxed as double, matching the native double entry. No range is checked
   // here.
   CallNative(Reference, "SetSpaceToBarRatio", SetSpaceToBarRatio20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe double GetSpaceToBarRatio()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetSpaceToBarRatio", GetSpaceToBarRatio21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
   // Unboxing requires a boxed double exactly. A boxed float or int from CallNative would throw
   // InvalidCastException rather than convert.
   return (double)__RetVal;
}

public virtual unsafe void SetOutsideBehaviour(OutsideBehaviour eOutsideBehaviour)
{
   // The enum is boxed as OutsideBehaviour with no write-back. Its native name carries the
   // ICoreTypes scope set in SetOutsideBehaviour22_Signature.
   object[] __Args = new object[] { eOutsideBehaviour };
   CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe OutsideBehaviour GetOutsideBehaviour()
{
   object[] __Args = new object[] { };
   // The native return type string carries the same ICoreTypes scope as the setter's signature
   // entry.
   object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(OutsideBehaviour), "CalteVik::ICoreTypes::OutsideBehaviour", __Args);
   return (OutsideBehaviour)__RetVal;
}

public virtual unsafe void SetBarGroundDefault(double dGround)
{
   object[] __Args = new object[] { dGround };
   CallNative(Reference, "SetBarGroundDefault", SetBarGroundDefault24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe double GetBarGroundDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarGroundDefault", GetBarGroundDefault25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
   return (double)__RetVal;
}

public virtual unsafe void SetFillStyleResourceTable(string pId)
{
   object[] __Args = new object[] { pId };
   // pId goes in as a reference. A null pId is stored in slot 0 as null, with no check here.
   CallNative(Reference, "SetFillStyleResourceTable", SetFillStyleResourceTable26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetFillStyleResourceTable()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetFillStyleResourceTable", GetFillStyleResourceTable27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   // Returned resource table identifiers are cast to string, so null comes back as null.
   return (string)__RetVal;
}

public virtual unsafe void SetLineStyleResourceTable(string pId)
{
   object[] __Args = new object[] { pId };
   // The line style table setter matches the fill style one, sending a single string in slot 0
   // with a void return.
   CallNative(Reference, "SetLineStyleResourceTable", SetLineStyleResourceTable28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetLineStyleResourceTable()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLineStyleResourceTable", GetLineStyleResourceTable29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetTextStyleResourceTable(string pId)
{
   object[] __Args = new object[] { pId };
   // The text style table completes the three resource-table setters, each differing only in name
   // and signature method.
   CallNative(Reference, "SetTextStyleResourceTable", SetTextStyleResourceTable30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetTextStyleResourceTable()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetTextStyleResourceTable", GetTextStyleResourceTable31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetBarVisibleDefault(bool bVisible)
{
   object[] __Args = new object[] { bVisible };
   // A single bool for the default visibility of bars. The per-bar list is set separately through
   // SetBarVisibles.
   CallNative(Reference, "SetBarVisibleDefault", SetBarVisibleDefault32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetBarVisibleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarVisibleDefault", GetBarVisibleDefault33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetBarVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   // Slot 0 is copied back, so SetBarVisibles hands the caller whatever list sits in the slot
   // after the call, just as the getters do.
   CallNative(Reference, "SetBarVisibles", SetBarVisibles34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void GetBarVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetBarVisibles", GetBarVisibles35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void SetStepCurveVisible(bool bVisible)
{
   // The step-curve switch is a single bool with no result. Its mode and style are set through the
   // two wrappers that follow.
   object[] __Args = new object[] { bVisible };
   CallNative(Reference, "SetStepCurveVisible", SetStepCurveVisible36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetStepCurveVisible()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetStepCurveVisible", GetStepCurveVisible37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetStepCurveMode(StepCurveMode eStepCurveMode)
{
   object[] __Args = new object[] { eStepCurveMode };
   // StepCurveMode is boxed as the managed enum and sent with a void return, like
   // SetBarOrientation.
   CallNative(Reference, "SetStepCurveMode", SetStepCurveMode38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe StepCurveMode GetStepCurveMode()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetStepCurveMode", GetStepCurveMode39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(StepCurveMode), "CalteVik::IHistogram::StepCurveMode", __Args);
   return (StepCurveMode)__RetVal;
}

public virtual unsafe void SetStepCurveStyle(string pId)
{
   object[] __Args = new object[] { pId };
   // The style is sent as an identifier string in slot 0. GetStepCurveStyle returns it later as
   // char* cast to string.
   CallNative(Reference, "SetStepCurveStyle", SetStepCurveStyle40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetStepCurveStyle()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetStepCurveStyle", GetStepCurveStyle41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetBarFillStyleDefault(string pId)
{
   object[] __Args = new object[] { pId };
   // The default fill style is a string identifier. The per-bar form in SetBarFillStyles takes a
   // List<int> instead.
   CallNative(Reference, "SetBarFillStyleDefault", SetBarFillStyleDefault42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetBarFillStyleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarFillStyleDefault", GetBarFillStyleDefault43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetBarFillStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   // The list goes in slot 0 and the reference in that slot is copied back, whatever CallNative
   // left there.
   CallNative(Reference, "SetBarFillStyles", SetBarFillStyles44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void GetBarFillStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetBarFillStyles", GetBarFillStyles45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void SetEdgeVisibleDefault(bool bVisible)
{
   object[] __Args = new object[] { bVisible };
   // The default edge visibility is a single bool. The per-bar list and the four facet flags are
   // set through their own wrappers.
   CallNative(Reference, "SetEdgeVisibleDefault", SetEdgeVisibleDefault46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetEdgeVisibleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetEdgeVisibleDefault", GetEdgeVisibleDefault47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetEdgeVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "SetEdgeVisibles", SetEdgeVisibles48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void GetEdgeVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetEdgeVisibles", GetEdgeVisibles49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void SetEdgeLineStyleDefault(string pId)
{
   object[] __Args = new object[] { pId };
   // The default edge line style is a string identifier. SetEdgeLineStyles sends per-bar values as
   // a List<int>.
   CallNative(Reference, "SetEdgeLineStyleDefault", SetEdgeLineStyleDefault50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetEdgeLineStyleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetEdgeLineStyleDefault", GetEdgeLineStyleDefault51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetEdgeLineStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   // Same list-in, list-back shape as the other per-bar style setters, with the name
   // SetEdgeLineStyles.
   CallNative(Reference, "SetEdgeLineStyles", SetEdgeLineStyles52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void GetEdgeLineStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetEdgeLineStyles", GetEdgeLineStyles53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void SetEdgeFacetsDefault(bool bTop, bool bGround, bool bEdge1, bool bEdge2)
{
   // The four flags are boxed in parameter order: top, ground, edge1, edge2. This order is the
   // only thing tying each bool to its meaning, since SetEdgeFacetsDefault54_Signature lists four
   // identical types.
   object[] __Args = new object[] { bTop, bGround, bEdge1, bEdge2 };
   CallNative(Reference, "SetEdgeFacetsDefault", SetEdgeFacetsDefault54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe void GetEdgeFacetsDefault(ref bool bTop, ref bool bGround, ref bool bEdge1, ref bool bEdge2)
{
   object[] __Args = new object[] { bTop, bGround, bEdge1, bEdge2 };
   CallNative(Reference, "GetEdgeFacetsDefault", GetEdgeFacetsDefault55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // Each flag is unboxed from its own slot. The caller's values go in first, so any slot
   // CallNative leaves untouched hands back the value the caller passed: for example, bTop passed
   // in as true stays true.
   bTop = (bool)__Args[0]; bGround = (bool)__Args[1]; bEdge1 = (bool)__Args[2]; bEdge2 = (bool)__Args[3];
}

public virtual unsafe void SetEdgeFacets(ref System.Collections.Generic.List<bool> vectTop, ref System.Collections.Generic.List<bool> vectGround, ref System.Collections.Generic.List<bool> vectEdge1, ref System.Collections.Generic.List<bool> vectEdge2)
{
   object[] __Args = new object[] { vectTop, vectGround, vectEdge1, vectEdge2 };
   CallNative(Reference, "SetEdgeFacets", SetEdgeFacets56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // Four lists are copied back, each from the slot it entered through, so the slot order here
   // must match the array on the line above.
   vectTop = (System.Collections.Generic.List<bool>)__Args[0]; vectGround = (System.Collections.Generic.List<bool>)__Args[1]; vectEdge1 = (System.Collections.Generic.List<bool>)__Args[2]; vectEdge2 = (System.Collections.Generic.List<bool>)__Args[3];
}

public virtual unsafe void GetEdgeFacets(ref System.Collections.Generic.List<bool> vectTop, ref System.Collections.Generic.List<bool> vectGround, ref System.Collections.Generic.List<bool> vectEdge1, ref System.Collections.Generic.List<bool> vectEdge2)
{
   object[] __Args = new object[] { vectTop, vectGround, vectEdge1, vectEdge2 };
   CallNative(Reference, "GetEdgeFacets", GetEdgeFacets57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vectTop = (System.Collections.Generic.List<bool>)__Args[0]; vectGround = (System.Collections.Generic.List<bool>)__Args[1]; vectEdge1 = (System.Collections.Generic.List<bool>)__Args[2]; vectEdge2 = (System.Collections.Generic.List<bool>)__Args[3];
}

public virtual unsafe void SetSwimLaneVisibleDefault(bool bVisible)
{
   object[] __Args = new object[] { bVisible };
   // Swim-lane default visibility is a single bool, sent with no result, like the bar and edge
   // defaults.
   CallNative(Reference, "SetSwimLaneVisibleDefault", SetSwimLaneVisibleDefault58_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetSwimLaneVisibleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetSwimLaneVisibleDefault", GetSwimLaneVisibleDefault59_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetSwimLaneVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "SetSwimLaneVisibles", SetSwimLaneVisibles60_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void GetSwimLaneVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetSwimLaneVisibles", GetSwimLaneVisibles61_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void SetSwimLaneStyleDefault(string pId)
{
   object[] __Args = new object[] { pId };
   // The swim-lane style default is an identifier string, while SetSwimLaneStyles sends per-lane
   // values as a List<int>.
   CallNative(Reference, "SetSwimLaneStyleDefault", SetSwimLaneStyleDefault62_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetSwimLaneStyleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetSwimLaneStyleDefault", GetSwimLaneStyleDefault63_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetSwimLaneStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   // The List<int> goes in slot 0 and is reassigned from that slot after the call.
   CallNative(Reference, "SetSwimLaneStyles", SetSwimLaneStyles64_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void GetSwimLaneStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetSwimLaneStyles", GetSwimLaneStyles65_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void SetPrioritizedStyleIndices(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   // SetPrioritizedStyleIndices has no default counterpart. It sends one List<int> and copies slot
   // 0 back.
   CallNative(Reference, "SetPrioritizedStyleIndices", SetPrioritizedStyleIndices66_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void GetPrioritizedStyleIndices(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetPrioritizedStyleIndices", GetPrioritizedStyleIndices67_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void SetLimitMinDefault(double dMinValue)
{
   object[] __Args = new object[] { dMinValue };
   // The minimum limit default is boxed as double. The maximum is sent by its own wrapper, so the
   // two can be set in either order.
   CallNative(Reference, "SetLimitMinDefault", SetLimitMinDefault68_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe double GetLimitMinDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitMinDefault", GetLimitMinDefault69_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
   return (double)__RetVal;
}

public virtual unsafe void SetLimitMaxDefault(double dMaxValue)
{
   object[] __Args = new object[] { dMaxValue };
   // dMaxValue is boxed as double and sent alone. No check against the minimum is made here.
   CallNative(Reference, "SetLimitMaxDefault", SetLimitMaxDefault70_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe double GetLimitMaxDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitMaxDefault", GetLimitMaxDefault71_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
   return (double)__RetVal;
}

public virtual unsafe void SetLimitVisibleDefault(bool bVisible)
{
   object[] __Args = new object[] { bVisible };
   // The default limit visibility is a single bool. The per-bar list goes through
   // SetLimitVisibles.
   CallNative(Reference, "SetLimitVisibleDefault", SetLimitVisibleDefault72_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetLimitVisibleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitVisibleDefault", GetLimitVisibleDefault73_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetLimitVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   // Same by-ref list shape as the other bool vectors, reading slot 0 back after the call.
   CallNative(Reference, "SetLimitVisibles", SetLimitVisibles74_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void GetLimitVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetLimitVisibles", GetLimitVisibles75_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void SetLimitLineVisibleDefault(bool bVisible)
{
   object[] __Args = new object[] { bVisible };
   // The limit line default visibility is a bool with a void return, separate from the general
   // limit visibility.
   CallNative(Reference, "SetLimitLineVisibleDefault", SetLimitLineVisibleDefault76_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetLimitLineVisibleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitLineVisibleDefault", GetLimitLineVisibleDefault77_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetLimitLineVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   // The per-bar limit line visibility list is copied back from slot 0, like every single-list
   // wrapper here.
   CallNative(Reference, "SetLimitLineVisibles", SetLimitLineVisibles78_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void GetLimitLineVisibles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetLimitLineVisibles", GetLimitLineVisibles79_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void SetLimitSymbolsVisibleDefault(bool bSymbol1Visible, bool bSymbol2Visible)
{
   object[] __Args = new object[] { bSymbol1Visible, bSymbol2Visible };
   // The two flags are boxed as symbol 1, then symbol 2, in the order
   // SetLimitSymbolsVisibleDefault80_Signature lists its two bool entries.
   CallNative(Reference, "SetLimitSymbolsVisibleDefault", SetLimitSymbolsVisibleDefault80_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe void GetLimitSymbolsVisibleDefault(ref bool bSymbol1Visible, ref bool bSymbol2Visible)
{
   object[] __Args = new object[] { bSymbol1Visible, bSymbol2Visible };
   CallNative(Reference, "GetLimitSymbolsVisibleDefault", GetLimitSymbolsVisibleDefault81_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // Copy-back uses slots 0 and 1 in the order they were filled, so each flag returns to its own
   // variable.
   bSymbol1Visible = (bool)__Args[0]; bSymbol2Visible = (bool)__Args[1];
}

public virtual unsafe void SetLimitSymbolsVisibles(ref System.Collections.Generic.List<bool> vectSymbol1Visibles, ref System.Collections.Generic.List<bool> vectSymbol2Visibles)
{
   object[] __Args = new object[] { vectSymbol1Visibles, vectSymbol2Visibles };
   CallNative(Reference, "SetLimitSymbolsVisibles", SetLimitSymbolsVisibles82_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vectSymbol1Visibles = (System.Collections.Generic.List<bool>)__Args[0]; vectSymbol2Visibles = (System.Collections.Generic.List<bool>)__Args[1];
}

public virtual unsafe void GetLimitSymbolsVisibles(ref System.Collections.Generic.List<bool> vectSymbol1Visibles, ref System.Collections.Generic.List<bool> vectSymbol2Visibles)
{
   object[] __Args = new object[] { vectSymbol1Visibles, vectSymbol2Visibles };
   CallNative(Reference, "GetLimitSymbolsVisibles", GetLimitSymbolsVisibles83_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vectSymbol1Visibles = (System.Collections.Generic.List<bool>)__Args[0]; vectSymbol2Visibles = (System.Collections.Generic.List<bool>)__Args[1];
}

public virtual unsafe void SetLimitLineStyleDefault(string pId)
{
   object[] __Args = new object[] { pId };
   // The limit line style default is an identifier string sent in slot 0 with a void return.
   CallNative(Reference, "SetLimitLineStyleDefault", SetLimitLineStyleDefault84_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetLimitLineStyleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitLineStyleDefault", GetLimitLineStyleDefault85_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetLimitLineStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   // The per-bar limit line styles travel as List<int>, reassigned from slot 0 afterwards.
   CallNative(Reference, "SetLimitLineStyles", SetLimitLineStyles86_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void GetLimitLineStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetLimitLineStyles", GetLimitLineStyles87_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void SetLimitSymbolDefault(LimitSymbol eLimitSymbol1, LimitSymbol eLimitSymbol2)
{
   object[] __Args = new object[] { eLimitSymbol1, eLimitSymbol2 };
   // Two enum values go in by value. Nothing is copied back, since this setter takes no ref
   // parameters.
   CallNative(Reference, "SetLimitSymbolDefault", SetLimitSymbolDefault88_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe void GetLimitSymbolDefault(ref LimitSymbol eLimitSymbol1, ref LimitSymbol eLimitSymbol2)
{
   object[] __Args = new object[] { eLimitSymbol1, eLimitSymbol2 };
   CallNative(Reference, "GetLimitSymbolDefault", GetLimitSymbolDefault89_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // Unboxing each slot to LimitSymbol throws if that slot holds null or a value of an unrelated
   // type.
   eLimitSymbol1 = (LimitSymbol)__Args[0]; eLimitSymbol2 = (LimitSymbol)__Args[1];
}

public virtual unsafe void SetLimitSymbols(ref System.Collections.Generic.List<int> vectSymbol1, ref System.Collections.Generic.List<int> vectSymbol2)
{
   object[] __Args = new object[] { vectSymbol1, vectSymbol2 };
   // The lists are List<int>, while the native entries name enum vectors, so converting the
   // elements is left to CallNative.
   CallNative(Reference, "SetLimitSymbols", SetLimitSymbols90_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vectSymbol1 = (System.Collections.Generic.List<int>)__Args[0]; vectSymbol2 = (System.Collections.Generic.List<int>)__Args[1];
}

public virtual unsafe void GetLimitSymbols(ref System.Collections.Generic.List<int> vectSymbol1, ref System.Collections.Generic.List<int> vectSymbol2)
{
   object[] __Args = new object[] { vectSymbol1, vectSymbol2 };
   CallNative(Reference, "GetLimitSymbols", GetLimitSymbols91_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vectSymbol1 = (System.Collections.Generic.List<int>)__Args[0]; vectSymbol2 = (System.Collections.Generic.List<int>)__Args[1];
}

public virtual unsafe void SetLimitSymbolSizeDefault(ref CQuantity size)
{
   object[] __Args = new object[] { size };
   CallNative(Reference, "SetLimitSymbolSizeDefault", SetLimitSymbolSizeDefault92_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // The same copy back as SetMinBarWidth: size is reassigned from slot 0 after the call.
   size = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetLimitSymbolSizeDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitSymbolSizeDefault", GetLimitSymbolSizeDefault93_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetLimitSymbolSizes(ref System.Collections.Generic.List<CQuantity> vect)
{
   object[] __Args = new object[] { vect };
   // Per-bar symbol sizes go in as List<CQuantity> and are read back from slot 0.
   CallNative(Reference, "SetLimitSymbolSizes", SetLimitSymbolSizes94_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<CQuantity>)__Args[0];
}

public virtual unsafe void GetLimitSymbolSizes(ref System.Collections.Generic.List<CQuantity> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetLimitSymbolSizes", GetLimitSymbolSizes95_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<CQuantity>)__Args[0];
}

public virtual unsafe void SetUseLimitViolationFillStyleDefault(bool bUseLimitViolationFillStyle)
{
   object[] __Args = new object[] { bUseLimitViolationFillStyle };
   // A single bool for the default use of the violation fill style, with no result.
   CallNative(Reference, "SetUseLimitViolationFillStyleDefault", SetUseLimitViolationFillStyleDefault96_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetUseLimitViolationFillStyleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetUseLimitViolationFillStyleDefault", GetUseLimitViolationFillStyleDefault97_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetUseLimitViolationFillStyles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   // The per-bar bool list for the violation fill style is copied back from slot 0.
   CallNative(Reference, "SetUseLimitViolationFillStyles", SetUseLimitViolationFillStyles98_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void GetUseLimitViolationFillStyles(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetUseLimitViolationFillStyles", GetUseLimitViolationFillStyles99_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void SetMarkViolatedPartOnlyDefault(bool bMarkViolatedPartOnly)
{
   object[] __Args = new object[] { bMarkViolatedPartOnly };
   // The default for marking only the violated part is one bool with a void return.
   CallNative(Reference, "SetMarkViolatedPartOnlyDefault", SetMarkViolatedPartOnlyDefault100_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetMarkViolatedPartOnlyDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetMarkViolatedPartOnlyDefault", GetMarkViolatedPartOnlyDefault101_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe void SetMarkViolatedPartOnlys(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   // The per-bar form sends a List<bool> and reassigns it from slot 0.
   CallNative(Reference, "SetMarkViolatedPartOnlys", SetMarkViolatedPartOnlys102_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void GetMarkViolatedPartOnlys(ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetMarkViolatedPartOnlys", GetMarkViolatedPartOnlys103_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[0];
}

public virtual unsafe void SetLimitViolationFillStyleDefault(string pId)
{
   object[] __Args = new object[] { pId };
   // The violation fill style default is an identifier string. Per-bar styles follow as a
   // List<int>.
   CallNative(Reference, "SetLimitViolationFillStyleDefault", SetLimitViolationFillStyleDefault104_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe string GetLimitViolationFillStyleDefault()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitViolationFillStyleDefault", GetLimitViolationFillStyleDefault105_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetLimitViolationFillStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   // Same list shape as the other per-bar style setters, with slot 0 copied back.
   CallNative(Reference, "SetLimitViolationFillStyles", SetLimitViolationFillStyles106_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe void GetLimitViolationFillStyles(ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { vect };
   CallNative(Reference, "GetLimitViolationFillStyles", GetLimitViolationFillStyles107_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[0];
}

public virtual unsafe bool SetBarTextGroupsCount(uint uBarTextGroupsCount)
{
   object[] __Args = new object[] { uBarTextGroupsCount };
   // Returns bool, so SetBarTextGroupsCount reports the native result. The uint is boxed as uint,
   // matching the unsigned int entry, so a negative value cannot reach this point.
   object __RetVal = CallNative(Reference, "SetBarTextGroupsCount", SetBarTextGroupsCount108_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe uint GetBarTextGroupsCount()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarTextGroupsCount", GetBarTextGroupsCount109_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
   // Unboxing to uint requires a boxed uint. A boxed int of the same numeric value would throw
   // InvalidCastException.
   return (uint)__RetVal;
}

public virtual unsafe bool SetBarTexts(uint uIndex, ref System.Collections.Generic.List<string> vect)
{
   // The index goes in slot 0 and the list in slot 1. For SetBarTexts(2, ref texts) the array is
   // {2u, texts}. Only slot 1 is read back afterwards, since uIndex is by value.
   object[] __Args = new object[] { uIndex, vect };
   object __RetVal = CallNative(Reference, "SetBarTexts", SetBarTexts110_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<string>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTexts(uint uIndex, ref System.Collections.Generic.List<string> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   object __RetVal = CallNative(Reference, "GetBarTexts", GetBarTexts111_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // Slot 1, not slot 0, is copied back here and in every indexed wrapper with a ref parameter,
   // because slot 0 holds the index.
   vect = (System.Collections.Generic.List<string>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextPositions(uint uIndex, ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   // The positions list is List<int>, and the native side names an enum vector. The bool result
   // comes from the native call.
   object __RetVal = CallNative(Reference, "SetBarTextPositions", SetBarTextPositions112_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextPositions(uint uIndex, ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   // The getter sends the caller's list and reassigns it from slot 1 before returning the bool.
   object __RetVal = CallNative(Reference, "GetBarTextPositions", GetBarTextPositions113_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextOutsideBehaviour(uint uIndex, BarTextOutsideBehaviour eBarTextOutsideBehaviour)
{
   object[] __Args = new object[] { uIndex, eBarTextOutsideBehaviour };
   object __RetVal = CallNative(Reference, "SetBarTextOutsideBehaviour", SetBarTextOutsideBehaviour114_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // The enum goes in by value and is not read back. Only the bool result reaches the caller.
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextOutsideBehaviour(uint uIndex, ref BarTextOutsideBehaviour eBarTextOutsideBehaviour)
{
   object[] __Args = new object[] { uIndex, eBarTextOutsideBehaviour };
   object __RetVal = CallNative(Reference, "GetBarTextOutsideBehaviour", GetBarTextOutsideBehaviour115_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // The caller's current value is sent in slot 1 and replaced by whatever slot 1 holds after the
   // call.
   eBarTextOutsideBehaviour = (BarTextOutsideBehaviour)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextRefLayoutableItem(uint uIndex, string pId)
{
   object[] __Args = new object[] { uIndex, pId };
   object __RetVal = CallNative(Reference, "SetBarTextRefLayoutableItem", SetBarTextRefLayoutableItem116_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarTextRefLayoutableItem(uint uIndex)
{
   object[] __Args = new object[] { uIndex };
   // The array holds only the index, matching the single entry of
   // GetBarTextRefLayoutableItem117_Signature. The identifier comes back as the return value, cast
   // to string.
   object __RetVal = CallNative(Reference, "GetBarTextRefLayoutableItem", GetBarTextRefLayoutableItem117_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarTextMaxLengthHint(uint uIndex, CQuantity barTextMaxLengthHint)
{
   // barTextMaxLengthHint is passed by value here, so any change made to slot 1 during the call is
   // not seen by the caller.
   object[] __Args = new object[] { uIndex, barTextMaxLengthHint };
   object __RetVal = CallNative(Reference, "SetBarTextMaxLengthHint", SetBarTextMaxLengthHint118_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextMaxLengthHint(uint uIndex, ref CQuantity barTextMaxLengthHint)
{
   object[] __Args = new object[] { uIndex, barTextMaxLengthHint };
   object __RetVal = CallNative(Reference, "GetBarTextMaxLengthHint", GetBarTextMaxLengthHint119_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   barTextMaxLengthHint = (CQuantity)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextOffsets(uint uIndex, ref System.Collections.Generic.List<CQuantity> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   // The offsets list sits in slot 1 after the index and is copied back from there.
   object __RetVal = CallNative(Reference, "SetBarTextOffsets", SetBarTextOffsets120_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<CQuantity>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextOffsets(uint uIndex, ref System.Collections.Generic.List<CQuantity> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   // The getter mirrors the setter: the same two slots, the same read-back of slot 1, and a bool
   // result.
   object __RetVal = CallNative(Reference, "GetBarTextOffsets", GetBarTextOffsets121_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<CQuantity>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextOrientation(uint uIndex, BarTextOrientation eBarTextOrientation)
{
   object[] __Args = new object[] { uIndex, eBarTextOrientation };
   // The orientation is boxed as the managed enum after the index, with no write-back.
   object __RetVal = CallNative(Reference, "SetBarTextOrientation", SetBarTextOrientation122_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextOrientation(uint uIndex, ref BarTextOrientation eBarTextOrientation)
{
   object[] __Args = new object[] { uIndex, eBarTextOrientation };
   // The orientation variable is reassigned from slot 1, so the caller's value before the call is
   // replaced only by what the slot then holds.
   object __RetVal = CallNative(Reference, "GetBarTextOrientation", GetBarTextOrientation123_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   eBarTextOrientation = (BarTextOrientation)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextFont(uint uIndex, string pId)
{
   object[] __Args = new object[] { uIndex, pId };
   // SetBarTextFont sends the index and a font identifier and returns the native bool.
   object __RetVal = CallNative(Reference, "SetBarTextFont", SetBarTextFont124_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarTextFont(uint uIndex)
{
   object[] __Args = new object[] { uIndex };
   // Like the layoutable item getter, only the index goes in, and the font identifier comes out as
   // a string return value.
   object __RetVal = CallNative(Reference, "GetBarTextFont", GetBarTextFont125_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarTextStyles(uint uIndex, ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   // The per-text style list is List<int> in slot 1 and is copied back.
   object __RetVal = CallNative(Reference, "SetBarTextStyles", SetBarTextStyles126_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextStyles(uint uIndex, ref System.Collections.Generic.List<int> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   // The getter reassigns the list from slot 1 and then returns the bool.
   object __RetVal = CallNative(Reference, "GetBarTextStyles", GetBarTextStyles127_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<int>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextStyleDefault(uint uIndex, string pId)
{
   object[] __Args = new object[] { uIndex, pId };
   // SetBarTextStyleDefault sends the index plus an identifier and returns bool.
   object __RetVal = CallNative(Reference, "SetBarTextStyleDefault", SetBarTextStyleDefault128_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarTextStyleDefault(uint uIndex)
{
   object[] __Args = new object[] { uIndex };
   object __RetVal = CallNative(Reference, "GetBarTextStyleDefault", GetBarTextStyleDefault129_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarTextBackgroundColorMode(uint uIndex, BackgroundColorMode eBackgroundColorMode)
{
   object[] __Args = new object[] { uIndex, eBackgroundColorMode };
   // The background colour mode is boxed after the index, with no write-back.
   object __RetVal = CallNative(Reference, "SetBarTextBackgroundColorMode", SetBarTextBackgroundColorMode130_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextBackgroundColorMode(uint uIndex, ref BackgroundColorMode eBackgroundColorMode)
{
   object[] __Args = new object[] { uIndex, eBackgroundColorMode };
   // The mode variable is reassigned from slot 1 after the call.
   object __RetVal = CallNative(Reference, "GetBarTextBackgroundColorMode", GetBarTextBackgroundColorMode131_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   eBackgroundColorMode = (BackgroundColorMode)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextVisibles(uint uIndex, ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   // The visibility list sits in slot 1 and returns from there, like the other indexed vectors.
   object __RetVal = CallNative(Reference, "SetBarTextVisibles", SetBarTextVisibles132_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextVisibles(uint uIndex, ref System.Collections.Generic.List<bool> vect)
{
   object[] __Args = new object[] { uIndex, vect };
   // The getter has the same shape as the setter; only the name and signature differ.
   object __RetVal = CallNative(Reference, "GetBarTextVisibles", GetBarTextVisibles133_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   vect = (System.Collections.Generic.List<bool>)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextEllipsis(uint uIndex, ref string sTextEllipsis)
{
   object[] __Args = new object[] { uIndex, sTextEllipsis };
   object __RetVal = CallNative(Reference, "SetBarTextEllipsis", SetBarTextEllipsis134_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // The setter copies slot 1 back into sTextEllipsis. The caller's string variable may therefore
   // be replaced after SetBarTextEllipsis as well as after the getter.
   sTextEllipsis = (string)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextEllipsis(uint uIndex, ref string sTextEllipsis)
{
   object[] __Args = new object[] { uIndex, sTextEllipsis };
   object __RetVal = CallNative(Reference, "GetBarTextEllipsis", GetBarTextEllipsis135_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   sTextEllipsis = (string)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarTextWidthMode(uint uIndex, TextWidthMode eTextWidthMode)
{
   object[] __Args = new object[] { uIndex, eTextWidthMode };
   // The width mode enum is boxed after the index and not read back.
   object __RetVal = CallNative(Reference, "SetBarTextWidthMode", SetBarTextWidthMode136_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe bool GetBarTextWidthMode(uint uIndex, ref TextWidthMode eTextWidthMode)
{
   object[] __Args = new object[] { uIndex, eTextWidthMode };
   // The last indexed getter reassigns its enum from slot 1 before returning the bool.
   object __RetVal = CallNative(Reference, "GetBarTextWidthMode", GetBarTextWidthMode137_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   eTextWidthMode = (TextWidthMode)__Args[1];
   return (bool)__RetVal;
}

public virtual unsafe void SetBarIncompleteIndication(bool bEnable)
{
   object[] __Args = new object[] { bEnable };
   // The incomplete-indication switch is a single bool with a void return.
   CallNative(Reference, "SetBarIncompleteIndication", SetBarIncompleteIndication138_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe bool GetBarIncompleteIndication()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarIncompleteIndication", GetBarIncompleteIndication139_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // The switch comes back as the return value, unboxed to bool.
   return (bool)__RetVal;
}

public virtual unsafe void SetBarLeftIncompleteIndicator(ref string wsLeftIndicator)
{
   object[] __Args = new object[] { wsLeftIndicator };
   CallNative(Reference, "SetBarLeftIncompleteIndicator", SetBarLeftIncompleteIndicator140_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // The indicator setters take their wide string by ref and copy slot 0 back, the same as their
   // getters below.
   wsLeftIndicator = (string)__Args[0];
}

public virtual unsafe void GetBarLeftIncompleteIndicator(ref string wsLeftIndicator)
{
   object[] __Args = new object[] { wsLeftIndicator };
   CallNative(Reference, "GetBarLeftIncompleteIndicator", GetBarLeftIncompleteIndicator141_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // The caller's current string goes in slot 0 and is replaced by the slot's content afterwards.
   // Passing null leaves null unless the slot is replaced.
   wsLeftIndicator = (string)__Args[0];
}

public virtual unsafe void SetBarRightIncompleteIndicator(ref string wsRightIndicator)
{
   object[] __Args = new object[] { wsRightIndicator };
   CallNative(Reference, "SetBarRightIncompleteIndicator", SetBarRightIncompleteIndicator142_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   wsRightIndicator = (string)__Args[0];
}

public virtual unsafe void GetBarRightIncompleteIndicator(ref string wsRightIndicator)
{
   object[] __Args = new object[] { wsRightIndicator };
   CallNative(Reference, "GetBarRightIncompleteIndicator", GetBarRightIncompleteIndicator143_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   wsRightIndicator = (string)__Args[0];
}

public virtual unsafe void SetBarTopIncompleteIndicator(ref string wsTopIndicator)
{
   object[] __Args = new object[] { wsTopIndicator };
   CallNative(Reference, "SetBarTopIncompleteIndicator", SetBarTopIncompleteIndicator144_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   wsTopIndicator = (string)__Args[0];
}

public virtual unsafe void GetBarTopIncompleteIndicator(ref string wsTopIndicator)
{
   object[] __Args = new object[] { wsTopIndicator };
   CallNative(Reference, "GetBarTopIncompleteIndicator", GetBarTopIncompleteIndicator145_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   wsTopIndicator = (string)__Args[0];
}

public virtual unsafe void SetBarBottomIncompleteIndicator(ref string wsBottomIndicator)
{
   object[] __Args = new object[] { wsBottomIndicator };
   CallNative(Reference, "SetBarBottomIncompleteIndicator", SetBarBottomIncompleteIndicator146_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   wsBottomIndicator = (string)__Args[0];
}

public virtual unsafe void GetBarBottomIncompleteIndicator(ref string wsBottomIndicator)
{
   object[] __Args = new object[] { wsBottomIndicator };
   CallNative(Reference, "GetBarBottomIncompleteIndicator", GetBarBottomIncompleteIndicator147_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   wsBottomIndicator = (string)__Args[0];
}

public virtual unsafe bool SetBarIncompleteIndicatorFont(string pId)
{
   object[] __Args = new object[] { pId };
   // Both the indicator font and style setters hand back a native bool. The offset setters further
   // down return nothing.
   object __RetVal = CallNative(Reference, "SetBarIncompleteIndicatorFont", SetBarIncompleteIndicatorFont148_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarIncompleteIndicatorFont()
{
   object[] __Args = new object[] { };
   // The font identifier comes back as a string return value, with null passed through.
   object __RetVal = CallNative(Reference, "GetBarIncompleteIndicatorFont", GetBarIncompleteIndicatorFont149_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarIncompleteIndicatorStyle(string pId)
{
   object[] __Args = new object[] { pId };
   // The indicator style setter returns bool like the font setter, sending one identifier in slot
   // 0.
   object __RetVal = CallNative(Reference, "SetBarIncompleteIndicatorStyle", SetBarIncompleteIndicatorStyle150_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarIncompleteIndicatorStyle()
{
   object[] __Args = new object[] { };
   // The style identifier is returned as a string.
   object __RetVal = CallNative(Reference, "GetBarIncompleteIndicatorStyle", GetBarIncompleteIndicatorStyle151_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void SetBarLeftIncompleteIndicatorOffset(ref CQuantity leftOffset)
{
   object[] __Args = new object[] { leftOffset };
   CallNative(Reference, "SetBarLeftIncompleteIndicatorOffset", SetBarLeftIncompleteIndicatorOffset152_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   // The offset is reassigned from slot 0 after the call, as with the other ref CQuantity setters.
   leftOffset = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetBarLeftIncompleteIndicatorOffset()
{
   object[] __Args = new object[] { };
   // The left offset comes back as a CQuantity return value. No argument is sent.
   object __RetVal = CallNative(Reference, "GetBarLeftIncompleteIndicatorOffset", GetBarLeftIncompleteIndicatorOffset153_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetBarRightIncompleteIndicatorOffset(ref CQuantity rightOffset)
{
   object[] __Args = new object[] { rightOffset };
   CallNative(Reference, "SetBarRightIncompleteIndicatorOffset", SetBarRightIncompleteIndicatorOffset154_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   rightOffset = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetBarRightIncompleteIndicatorOffset()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarRightIncompleteIndicatorOffset", GetBarRightIncompleteIndicatorOffset155_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetBarTopIncompleteIndicatorOffset(ref CQuantity topOffset)
{
   object[] __Args = new object[] { topOffset };
   CallNative(Reference, "SetBarTopIncompleteIndicatorOffset", SetBarTopIncompleteIndicatorOffset156_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   topOffset = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetBarTopIncompleteIndicatorOffset()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarTopIncompleteIndicatorOffset", GetBarTopIncompleteIndicatorOffset157_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe void SetBarBottomIncompleteIndicatorOffset(ref CQuantity bottomOffset)
{
   object[] __Args = new object[] { bottomOffset };
   CallNative(Reference, "SetBarBottomIncompleteIndicatorOffset", SetBarBottomIncompleteIndicatorOffset158_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   bottomOffset = (CQuantity)__Args[0];
}

public virtual unsafe CQuantity GetBarBottomIncompleteIndicatorOffset()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarBottomIncompleteIndicatorOffset", GetBarBottomIncompleteIndicatorOffset159_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
   return (CQuantity)__RetVal;
}

public virtual unsafe bool GetIncompleteBarsInfo(ref System.Collections.Generic.List<ushort> vBarIncompleteData)
{
   object[] __Args = new object[] { vBarIncompleteData };
   object __RetVal = CallNative(Reference, "GetIncompleteBarsInfo", GetIncompleteBarsInfo160_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   // Slot 0 is copied back before the bool is returned, so the caller receives both the list and
   // the result from one call.
   vBarIncompleteData = (System.Collections.Generic.List<ushort>)__Args[0];
   return (bool)__RetVal;
}

public virtual unsafe bool SetBarValueData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // Each data-source setter sends a single identifier and returns the native bool, a pattern
   // repeated through SetEdgeLineStyleData.
   object __RetVal = CallNative(Reference, "SetBarValueData", SetBarValueData161_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarValueData()
{
   object[] __Args = new object[] { };
   // Data-source getters send nothing and return the identifier cast to string, so a null result
   // comes back as null.
   object __RetVal = CallNative(Reference, "GetBarValueData", GetBarValueData162_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarGroundData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The ground data source follows the same one-string, bool-result shape.
   object __RetVal = CallNative(Reference, "SetBarGroundData", SetBarGroundData163_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarGroundData()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarGroundData", GetBarGroundData164_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarPosData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The position data source takes one identifier in slot 0.
   object __RetVal = CallNative(Reference, "SetBarPosData", SetBarPosData165_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarPosData()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarPosData", GetBarPosData166_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarPos2Data(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The second position source is set on its own, independent of SetBarPosData.
   object __RetVal = CallNative(Reference, "SetBarPos2Data", SetBarPos2Data167_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarPos2Data()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarPos2Data", GetBarPos2Data168_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarWidthData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The width data source identifier goes in slot 0, and a bool comes back.
   object __RetVal = CallNative(Reference, "SetBarWidthData", SetBarWidthData169_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarWidthData()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarWidthData", GetBarWidthData170_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetLimitMinData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The minimum limit data source takes one identifier and returns bool.
   object __RetVal = CallNative(Reference, "SetLimitMinData", SetLimitMinData171_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetLimitMinData()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitMinData", GetLimitMinData172_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetLimitMaxData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The maximum limit data source has the same shape as the minimum.
   object __RetVal = CallNative(Reference, "SetLimitMaxData", SetLimitMaxData173_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetLimitMaxData()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetLimitMaxData", GetLimitMaxData174_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetBarFillStyleData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The fill style data source takes an identifier, unlike the List<int> fill style setter.
   object __RetVal = CallNative(Reference, "SetBarFillStyleData", SetBarFillStyleData175_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetBarFillStyleData()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarFillStyleData", GetBarFillStyleData176_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe bool SetEdgeLineStyleData(string pMeasDataId)
{
   object[] __Args = new object[] { pMeasDataId };
   // The edge line style data source ends the run of data-source setters.
   object __RetVal = CallNative(Reference, "SetEdgeLineStyleData", SetEdgeLineStyleData177_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
   return (bool)__RetVal;
}

public virtual unsafe string GetEdgeLineStyleData()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetEdgeLineStyleData", GetEdgeLineStyleData178_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
   return (string)__RetVal;
}

public virtual unsafe void GetMeasDataList(ref System.Collections.Generic.List<string> measDataVector)
{
   object[] __Args = new object[] { measDataVector };
   // The wrapper returns void, so the only output is the list copied back from slot 0.
   CallNative(Reference, "GetMeasDataList", GetMeasDataList179_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
   measDataVector = (System.Collections.Generic.List<string>)__Args[0];
}

public virtual unsafe void RemoveMeasData()
{
   object[] __Args = new object[] { };
   // Sends an empty array and discards any result, since both the managed and native return types
   // are void.
   CallNative(Reference, "RemoveMeasData", RemoveMeasData180_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
}

public virtual unsafe uint GetBarCount()
{
   object[] __Args = new object[] { };
   object __RetVal = CallNative(Reference, "GetBarCount", GetBarCount181_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
   // Unboxed to uint like GetBarTextGroupsCount, so only a boxed uint succeeds.
   return (uint)__RetVal;
}
	}
}
