/*
 * Wraps a raw pointer to a native CalteVik curve and exposes each of its operations as a managed
 * method that forwards through CallNative, inherited from CWrapperHelper. Every public method
 * follows one path: it boxes its arguments into an object array in parameter order, fetches the
 * native parameter-type list from a private _Signature helper, and passes both to CallNative with
 * the pointer, the native method name, its own reflection metadata and the managed and native
 * return types. It then casts the boxed result back. Reference is the only state; every call reads
 * it, so a constructor or SetIFReference must set it first.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace DordeNia
{
	using System;
	using System.Collections.Generic;
	using System.Windows.Forms;

	/// <summary>
	/// Managed face of the native ICurveCartesian interface. The forwarding methods are virtual, so
	/// a subclass can intercept a single operation while the rest still reach the native object
	/// through Reference.
	/// </summary>
	public class CICurveCartesian : CWrapperHelper, ICurveCartesian
	{
		/// <summary>
		/// Raw pointer to the native curve. Only the address is copied, so every wrapper built from
		/// the same pointer acts on one native object.
		/// </summary>
		unsafe public CalteVik.ICurveCartesian* Reference;

		/// <summary>
		/// Leaves Reference null, so SetIFReference must run before anything dereferences it.
		/// </summary>
		unsafe public CICurveCartesian() : base()
		{
			// A wrapper built this way carries no native object, so any forwarding call made
			// before SetIFReference passes a null pointer to CallNative.
			Reference = null;
		}

		/// <summary>
		/// The address is taken as given with no check; IntPtr.Zero yields a null Reference.
		/// </summary>
		unsafe public CICurveCartesian(IntPtr Arg)
		{
			// ToPointer only reinterprets the integer address and checks nothing, so the caller
			// must pass an address that really holds an ICurveCartesian.
			Reference = (CalteVik.ICurveCartesian*)Arg.ToPointer();
		}

		/// <summary>
		/// Overload for callers that already hold a typed pointer in unsafe code; the pointer is
		/// stored as is, null included.
		/// </summary>
		unsafe public CICurveCartesian(CalteVik.ICurveCartesian* Arg)
		{
			Reference = Arg;
		}

		/// <summary>
		/// Replaces the pointer in place; the curve held before is not touched here.
		/// </summary>
		unsafe public void SetIFReference(CalteVik.ICurveCartesian* Arg)
		{
			// Takes effect on the next call, because every forwarding method reads Reference when
			// it runs rather than keeping its own copy.
			Reference = Arg;
		}

		#region "Interface methods"

		/// <summary>
		/// Each _Signature method builds a new list of native parameter type names, in parameter
		/// order. An empty list means the operation takes no arguments. The numeric suffixes run
		/// from 0 to 48 in declaration order.
		/// </summary>
		private List<string> BaseObject0_Signature()
		{
			// Stays empty because BaseObject takes no native parameters, so CallNative receives an
			// empty list, not null.
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> ContextGroup1_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> DisplayObject2_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		/// <summary>
		/// Same empty shape as the three helpers before it. The numeric suffix keeps each helper
		/// name distinct even where two lists have identical contents.
		/// </summary>
		private List<string> BufferDisplayObject3_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		/// <summary>
		/// One C-string argument holding the draw mode.
		/// </summary>
		private List<string> SetDrawMode4_Signature()
		{
			List<string> _Params = new List<string>();
			// Each list has as many entries as the matching wrapper puts in its argument array:
			// one here, for pMode.
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetDrawMode5_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> GetDrawModes6_Signature()
		{
			List<string> _Params = new List<string>();
			// One vector of constant C strings counts as a single parameter, so the list has one
			// entry, not one per string.
			_Params.Add("std::vector<char const *,std::allocator<char const *> >");
			return _Params;
		}

		private List<string> SetCurveClipping7_Signature()
		{
			List<string> _Params = new List<string>();
			// The native enum type is named in full, with its interface scope, while the wrapper
			// boxes the managed CurveClipping value.
			_Params.Add("CalteVik::ICurveCartesian::CurveClipping");
			return _Params;
		}

		private List<string> GetCurveClipping8_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetInterpolationMode9_Signature()
		{
			List<string> _Params = new List<string>();
			// Spelled the same way as the native return type string that GetInterpolationMode
			// passes to CallNative.
			_Params.Add("CalteVik::ICurveCartesian::InterpolationMode");
			return _Params;
		}

		private List<string> GetInterpolationMode10_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetDataReductionMode11_Signature()
		{
			List<string> _Params = new List<string>();
			// Unlike the other enum settings, this type comes from the ICoreTypes scope rather
			// than ICurveCartesian.
			_Params.Add("CalteVik::ICoreTypes::DataReductionModeCurve");
			return _Params;
		}

		private List<string> GetDataReductionMode12_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetExtendedEndLines13_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("CalteVik::ICurveCartesian::ExtendedEndLines");
			return _Params;
		}

		private List<string> GetExtendedEndLines14_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetLineVisible15_Signature()
		{
			List<string> _Params = new List<string>();
			// The native bool parameter; SetSymbolVisible17 repeats the same single entry.
			_Params.Add("bool");
			return _Params;
		}

		private List<string> GetLineVisible16_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetSymbolVisible17_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("bool");
			return _Params;
		}

		private List<string> GetSymbolVisible18_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetOversamplingFactor19_Signature()
		{
			List<string> _Params = new List<string>();
			// The native side takes an unsigned int, so a negative managed value has no valid form
			// here.
			_Params.Add("unsigned int");
			return _Params;
		}

		private List<string> GetOversamplingFactor20_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetOversamplingOffset21_Signature()
		{
			List<string> _Params = new List<string>();
			// The same unsigned int type as the oversampling factor; on the managed side it is a
			// uint, so values run from 0 to 4294967295.
			_Params.Add("unsigned int");
			return _Params;
		}

		private List<string> GetOversamplingOffset22_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetLineStyleDefault23_Signature()
		{
			List<string> _Params = new List<string>();
			// Every setter from SetLineStyleDefault23 through SetSymbolFillStyleResourceTable35
			// has this single char* entry. Each is paired with a getter whose list is empty and
			// whose return type string is char*.
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetLineStyleDefault24_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetSymbolLineStyleDefault25_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetSymbolLineStyleDefault26_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetSymbolFillStyleDefault27_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetSymbolFillStyleDefault28_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetSymbolResource29_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetSymbolResource30_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetLineStyleResourceTable31_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetLineStyleResourceTable32_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetSymbolLineStyleResourceTable33_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetSymbolLineStyleResourceTable34_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetSymbolFillStyleResourceTable35_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetSymbolFillStyleResourceTable36_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetOptimizeDrawing37_Signature()
		{
			List<string> _Params = new List<string>();
			// OptimizeDrawing and OptimizeAsBitmap each name an enum scoped to ICurveCartesian,
			// matching the managed enum that their setters box.
			_Params.Add("CalteVik::ICurveCartesian::OptimizeDrawing");
			return _Params;
		}

		private List<string> GetOptimizeDrawing38_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetOptimizeAsBitmap39_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("CalteVik::ICurveCartesian::OptimizeAsBitmap");
			return _Params;
		}

		private List<string> GetOptimizeAsBitmap40_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetData41_Signature()
		{
			List<string> _Params = new List<string>();
			// Order matters: the unsigned int comes before the char*. Swapping the two entries
			// would describe a different call.
			_Params.Add("unsigned int");
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetData42_Signature()
		{
			List<string> _Params = new List<string>();
			// Only the unsigned int parameter of SetData41 appears here, without its char* value.
			_Params.Add("unsigned int");
			return _Params;
		}

		private List<string> GetDataList43_Signature()
		{
			List<string> _Params = new List<string>();
			// Same vector-of-C-strings parameter as GetDrawModes6.
			_Params.Add("std::vector<char const *,std::allocator<char const *> >");
			return _Params;
		}

		private List<string> SetLineStyleData44_Signature()
		{
			List<string> _Params = new List<string>();
			// SetLineStyleData and SetSymbolStyleData take one char* with no index, unlike
			// SetData, which needs both.
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetLineStyleData45_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> SetSymbolStyleData46_Signature()
		{
			List<string> _Params = new List<string>();
			_Params.Add("char*");
			return _Params;
		}

		private List<string> GetSymbolStyleData47_Signature()
		{
			List<string> _Params = new List<string>();
			return _Params;
		}

		private List<string> RemoveAllMeasData48_Signature()
		{
			// RemoveAllMeasData takes nothing, so its list is empty and its wrapper passes an
			// empty argument array.
			List<string> _Params = new List<string>();
			return _Params;
		}
		#endregion

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			// The array is empty to match the empty signature list; the two lengths agree, at zero
			// here.
			object[] __Args = new object[] { };
			// GetCurrentMethod hands CallNative the metadata of this wrapper method itself. The
			// last two type arguments give the managed result type and the native C++ return type
			// spelled as a string.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			// The cast throws InvalidCastException if CallNative returns an object of some other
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

		public virtual unsafe CSmartPtr_CBufferDisplayObject_IBufferDisplayObject BufferDisplayObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BufferDisplayObject", BufferDisplayObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBufferDisplayObject_IBufferDisplayObject), "CalteVik::CSmartPtr<CalteVik::CBufferDisplayObject,CalteVik::IBufferDisplayObject>", __Args);
			return (CSmartPtr_CBufferDisplayObject_IBufferDisplayObject)__RetVal;
		}

		public virtual unsafe bool SetDrawMode(string pMode)
		{
			object[] __Args = new object[] { pMode };
			// The native bool comes back as the success flag. Unboxing to bool throws
			// NullReferenceException if CallNative returns null.
			object __RetVal = CallNative(Reference, "SetDrawMode", SetDrawMode4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetDrawMode()
		{
			object[] __Args = new object[] { };
			// A null result passes through the string cast unchanged, so callers must be ready to
			// receive null.
			object __RetVal = CallNative(Reference, "GetDrawMode", GetDrawMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe int GetDrawModes(ref List<string> modes)
		{
			// The caller's list goes in as element 0 of the argument array; a null list is boxed
			// as null.
			object[] __Args = new object[] { modes };
			object __RetVal = CallNative(Reference, "GetDrawModes", GetDrawModes6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			// Reading slot 0 back means the caller ends up with whatever list is in that slot
			// after the call: one CallNative filled, one it swapped in, or the original if the
			// slot was left alone.
			modes = (List<string>)__Args[0];
			// The int result comes back separately from the list, and nothing here checks that it
			// equals modes.Count.
			return (int)__RetVal;
		}

		public virtual unsafe void SetCurveClipping(CurveClipping eCurveClipping)
		{
			// The enum is boxed as its managed enum type, not converted to its underlying integer
			// first.
			object[] __Args = new object[] { eCurveClipping };
			// Void calls pass typeof(void) and the string "void" as return types, and no result is
			// kept.
			CallNative(Reference, "SetCurveClipping", SetCurveClipping7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe CurveClipping GetCurveClipping()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCurveClipping", GetCurveClipping8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CurveClipping), "CalteVik::ICurveCartesian::CurveClipping", __Args);
			// Unboxing throws if CallNative returns null or an object of an unrelated type.
			return (CurveClipping)__RetVal;
		}

		public virtual unsafe void SetInterpolationMode(InterpolationMode eInterpolationMode)
		{
			object[] __Args = new object[] { eInterpolationMode };
			CallNative(Reference, "SetInterpolationMode", SetInterpolationMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe InterpolationMode GetInterpolationMode()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetInterpolationMode", GetInterpolationMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(InterpolationMode), "CalteVik::ICurveCartesian::InterpolationMode", __Args);
			return (InterpolationMode)__RetVal;
		}

		public virtual unsafe void SetDataReductionMode(DataReductionModeCurve eDataReductionMode)
		{
			object[] __Args = new object[] { eDataReductionMode };
			// The managed DataReductionModeCurve is paired with the ICoreTypes-scoped native name
			// from its signature helper, not an ICurveCartesian one.
			CallNative(Reference, "SetDataReductionMode", SetDataReductionMode11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe DataReductionModeCurve GetDataReductionMode()
		{
			object[] __Args = new object[] { };
			// The native return type string names the same ICoreTypes enum as the setter's
			// parameter, so a value read here can be passed straight back to SetDataReductionMode.
			object __RetVal = CallNative(Reference, "GetDataReductionMode", GetDataReductionMode12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DataReductionModeCurve), "CalteVik::ICoreTypes::DataReductionModeCurve", __Args);
			return (DataReductionModeCurve)__RetVal;
		}

		public virtual unsafe void SetExtendedEndLines(ExtendedEndLines eExtendedEndLines)
		{
			object[] __Args = new object[] { eExtendedEndLines };
			CallNative(Reference, "SetExtendedEndLines", SetExtendedEndLines13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe ExtendedEndLines GetExtendedEndLines()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetExtendedEndLines", GetExtendedEndLines14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ExtendedEndLines), "CalteVik::ICurveCartesian::ExtendedEndLines", __Args);
			return (ExtendedEndLines)__RetVal;
		}

		public virtual unsafe void SetLineVisible(bool bVisible)
		{
			object[] __Args = new object[] { bVisible };
			// The flag is boxed as a managed bool, matching the single "bool" entry in
			// SetLineVisible15.
			CallNative(Reference, "SetLineVisible", SetLineVisible15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetLineVisible()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLineVisible", GetLineVisible16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetSymbolVisible(bool bVisible)
		{
			object[] __Args = new object[] { bVisible };
			CallNative(Reference, "SetSymbolVisible", SetSymbolVisible17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetSymbolVisible()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolVisible", GetSymbolVisible18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetOversamplingFactor(uint uOversamplingFactor)
		{
			object[] __Args = new object[] { uOversamplingFactor };
			// A uint already rules out negative values; 0 and every value up to uint.MaxValue are
			// boxed as given.
			CallNative(Reference, "SetOversamplingFactor", SetOversamplingFactor19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe uint GetOversamplingFactor()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetOversamplingFactor", GetOversamplingFactor20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			// Unboxed back to uint, matching the "unsigned int" native return type string passed
			// alongside.
			return (uint)__RetVal;
		}

		public virtual unsafe void SetOversamplingOffset(uint uOversamplingOffset)
		{
			object[] __Args = new object[] { uOversamplingOffset };
			CallNative(Reference, "SetOversamplingOffset", SetOversamplingOffset21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe uint GetOversamplingOffset()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetOversamplingOffset", GetOversamplingOffset22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			return (uint)__RetVal;
		}

		public virtual unsafe void SetLineStyleDefault(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			// The style id is passed as given; a null string is boxed as null and goes to
			// CallNative without any check here.
			CallNative(Reference, "SetLineStyleDefault", SetLineStyleDefault23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetLineStyleDefault()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLineStyleDefault", GetLineStyleDefault24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetSymbolLineStyleDefault(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			CallNative(Reference, "SetSymbolLineStyleDefault", SetSymbolLineStyleDefault25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetSymbolLineStyleDefault()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolLineStyleDefault", GetSymbolLineStyleDefault26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetSymbolFillStyleDefault(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			CallNative(Reference, "SetSymbolFillStyleDefault", SetSymbolFillStyleDefault27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetSymbolFillStyleDefault()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolFillStyleDefault", GetSymbolFillStyleDefault28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetSymbolResource(string pSymbolResourceID)
		{
			object[] __Args = new object[] { pSymbolResourceID };
			// The resource id takes the same single-string path as the style setters above and
			// returns nothing.
			CallNative(Reference, "SetSymbolResource", SetSymbolResource29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetSymbolResource()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolResource", GetSymbolResource30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetLineStyleResourceTable(string pId)
		{
			object[] __Args = new object[] { pId };
			// The table id is handed over as given; SetSymbolLineStyleResourceTable and
			// SetSymbolFillStyleResourceTable below differ from this only in the native method
			// name and signature helper.
			CallNative(Reference, "SetLineStyleResourceTable", SetLineStyleResourceTable31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetLineStyleResourceTable()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLineStyleResourceTable", GetLineStyleResourceTable32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetSymbolLineStyleResourceTable(string pId)
		{
			object[] __Args = new object[] { pId };
			CallNative(Reference, "SetSymbolLineStyleResourceTable", SetSymbolLineStyleResourceTable33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetSymbolLineStyleResourceTable()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolLineStyleResourceTable", GetSymbolLineStyleResourceTable34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetSymbolFillStyleResourceTable(string pId)
		{
			object[] __Args = new object[] { pId };
			CallNative(Reference, "SetSymbolFillStyleResourceTable", SetSymbolFillStyleResourceTable35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetSymbolFillStyleResourceTable()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolFillStyleResourceTable", GetSymbolFillStyleResourceTable36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetOptimizeDrawing(OptimizeDrawing eOptimizeDrawing)
		{
			object[] __Args = new object[] { eOptimizeDrawing };
			CallNative(Reference, "SetOptimizeDrawing", SetOptimizeDrawing37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe OptimizeDrawing GetOptimizeDrawing()
		{
			object[] __Args = new object[] { };
			// Unboxed to the managed OptimizeDrawing enum, whose native counterpart is named by
			// the return type string on the same line.
			object __RetVal = CallNative(Reference, "GetOptimizeDrawing", GetOptimizeDrawing38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(OptimizeDrawing), "CalteVik::ICurveCartesian::OptimizeDrawing", __Args);
			return (OptimizeDrawing)__RetVal;
		}

		public virtual unsafe void SetOptimizeAsBitmap(OptimizeAsBitmap eOptimizeAsBitmap)
		{
			object[] __Args = new object[] { eOptimizeAsBitmap };
			CallNative(Reference, "SetOptimizeAsBitmap", SetOptimizeAsBitmap39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe OptimizeAsBitmap GetOptimizeAsBitmap()
		{
			object[] __Args = new object[] { };
			// Same getter pattern as GetOptimizeDrawing, with the OptimizeAsBitmap enum in both
			// the managed and native return types.
			object __RetVal = CallNative(Reference, "GetOptimizeAsBitmap", GetOptimizeAsBitmap40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(OptimizeAsBitmap), "CalteVik::ICurveCartesian::OptimizeAsBitmap", __Args);
			return (OptimizeAsBitmap)__RetVal;
		}

		public virtual unsafe bool SetData(uint uIndex, string pMeasDataId)
		{
			object[] __Args = new object[] { uIndex, pMeasDataId };
			// Arguments go in the order of SetData41's list, index first. For example, SetData(2,
			// id) sends { 2u, id }, so slot 0 lines up with the unsigned int entry and slot 1 with
			// char*.
			object __RetVal = CallNative(Reference, "SetData", SetData41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetData(uint uIndex)
		{
			object[] __Args = new object[] { uIndex };
			// The index is the only argument, matching GetData42's single entry. A null result
			// passes through the string cast unchanged.
			object __RetVal = CallNative(Reference, "GetData", GetData42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void GetDataList(ref List<string> measDataVector)
		{
			// measDataVector takes slot 0 in the same way as the list in GetDrawModes.
			object[] __Args = new object[] { measDataVector };
			CallNative(Reference, "GetDataList", GetDataList43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Read back after the call, so the caller sees whatever list is in slot 0 when
			// CallNative returns. Unlike GetDrawModes, no count comes back alongside it.
			measDataVector = (List<string>)__Args[0];
		}

		public virtual unsafe bool SetLineStyleData(string pMeasDataId)
		{
			object[] __Args = new object[] { pMeasDataId };
			// Returns the native success flag; unboxing throws NullReferenceException if
			// CallNative returns null.
			object __RetVal = CallNative(Reference, "SetLineStyleData", SetLineStyleData44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetLineStyleData()
		{
			object[] __Args = new object[] { };
			// Returns the id as a string, or null if CallNative returns null.
			object __RetVal = CallNative(Reference, "GetLineStyleData", GetLineStyleData45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetSymbolStyleData(string pMeasDataId)
		{
			object[] __Args = new object[] { pMeasDataId };
			// Same bool-returning path as SetLineStyleData, differing only in the native method
			// name and signature helper.
			object __RetVal = CallNative(Reference, "SetSymbolStyleData", SetSymbolStyleData46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetSymbolStyleData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolStyleData", GetSymbolStyleData47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void RemoveAllMeasData()
		{
			object[] __Args = new object[] { };
			// Takes no arguments and returns nothing, so the caller gets no confirmation. The
			// remaining data can be checked afterwards through GetDataList.
			CallNative(Reference, "RemoveAllMeasData", RemoveAllMeasData48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}
	}
}
