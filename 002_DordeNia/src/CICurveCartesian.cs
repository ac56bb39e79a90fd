using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace DordeNia
{
	using System;
	using System.Collections.Generic;
	using System.Windows.Forms;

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
			Reference = null;
		}

		/// <summary>
		/// The address is taken as given with no check; IntPtr.Zero yields a null Reference.
		/// </summary>
		unsafe public CICurveCartesian(IntPtr Arg)
		{
			Reference = (CalteVik.ICurveCartesian*)Arg.ToPointer();
		}

		unsafe public CICurveCartesian(CalteVik.ICurveCartesian* Arg)
		{
			Reference = Arg;
		}

		/// <summary>
		/// Replaces the pointer in place; the curve held before is not touched here.
		/// </summary>
		unsafe public void SetIFReference(CalteVik.ICurveCartesian* Arg)
		{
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
			List<string> _Params = new List<string>();
			return _Params;
		}
		#endregion
	}
}
