using System;
using System.Collections.Generic;

// CI3DCurve 
// CI3DCurve implements I3DCurve 

namespace DordeNia
{
	/// <summary>
	/// Wraps a native I3DCurve through a raw pointer. Nothing here frees it, so ownership stays
	/// native.
	/// </summary>
	public class CI3DCurve : CWrapperHelper, I3DCurve
	{
		public unsafe CalteVik.I3DCurve* Reference;  // Reference to native object

		public unsafe CI3DCurve()
		{
			try
			{
				Reference = null;
			}
			catch
			{ 
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
		
		/// <summary>
		/// The cast is unchecked, and IntPtr.Zero gives a null Reference.
		/// </summary>
		public unsafe CI3DCurve(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DCurve*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		public unsafe CI3DCurve(CalteVik.I3DCurve* Arg)
		{ 
			try
			{
				Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
	
		/// <summary>
		/// Replaces the pointer without releasing the old one or checking m_disposed.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.I3DCurve* Arg)
		{
			Reference = Arg;
		}	

 		List<string> BaseObject0_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> ContextGroup1_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> DisplayObject2_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetLineVisible3_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetLineVisible4_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetSymbolVisible5_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetSymbolVisible6_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetUseDensityForColor7_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetUseDensityForColor8_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Three ints in the same order as GetRasterGranularity10. Change both together.
		/// </summary>
		List<string> SetRasterGranularity9_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int",
				"int"
			};
		}


		List<string> GetRasterGranularity10_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int",
				"int"
			};
		}


		List<string> SetUseTripleGranularity11_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetUseTripleGranularity12_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Two ints.
		/// </summary>
		List<string> GetMinMaxDensity13_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int"
			};
		}


		List<string> SetLineStyleDefault14_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetLineStyleDefault15_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetSymbolLineStyleDefault16_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetSymbolLineStyleDefault17_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetSymbolFillStyleDefault18_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetSymbolFillStyleDefault19_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetSymbolResource20_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetSymbolResource21_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetColorPalette22_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetColorPalette23_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetUseColorAutoScale24_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetUseColorAutoScale25_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes no parameters.
		/// </summary>
		List<string> TriggerColorAutoScale26_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes an int, then the curve's own enum. GetOutsideBehaviour28 takes only the int.
		/// </summary>
		List<string> SetOutsideBehaviour27_Signature()
		{
			return new List<string>
			{ 
				"int",
				"CalteVik::I3DCurve::OutsideBehaviourCurve3D"
			};
		}


		List<string> GetOutsideBehaviour28_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		/// <summary>
		/// Takes an unsigned int, then a C string. GetData30 takes the unsigned int alone.
		/// </summary>
		List<string> SetData29_Signature()
		{
			return new List<string>
			{ 
				"unsigned int",
				"char*"
			};
		}


		List<string> GetData30_Signature()
		{
			return new List<string>
			{ 
				"unsigned int"
			};
		}


		/// <summary>
		/// The same vector type string appears in CI3DHotSpotObject. Keep the spellings identical.
		/// </summary>
		List<string> GetDataList31_Signature()
		{
			return new List<string>
			{ 
				"std::vector<char const *,std::allocator<char const *> >"
			};
		}


		/// <summary>
		/// Takes no parameters, unlike SetData29.
		/// </summary>
		List<string> RemoveAllMeasData32_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetColorData33_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetColorData34_Signature()
		{
			return new List<string>
			{ 
			};
		}

	}
}
