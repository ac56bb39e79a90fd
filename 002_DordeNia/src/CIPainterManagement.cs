using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native painter-management pointer. The signature lists follow the same exact-text,
	/// declaration-order rules as the 2D painter wrapper.
	/// </summary>
	public class CIPainterManagement : CWrapperHelper, IPainterManagement
	{
		/// <summary>
		/// Null until set by a constructor or SetIFReference. The wrapper does not copy the native
		/// object.
		/// </summary>
		public unsafe CalteVik.IPainterManagement* Reference;

		unsafe public CIPainterManagement()
		:base()
		{
			try
			{
				Reference = null;
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		unsafe public CIPainterManagement(IntPtr Arg)
		:base()
		{
			try
			{
				// Keeps the raw address from the IntPtr as is. The native object must outlive this
				// wrapper.
				Reference = (CalteVik.IPainterManagement*) (Arg.ToPointer());
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		unsafe public CIPainterManagement(CalteVik.IPainterManagement* Arg)
		:base()
		{
			try
			{
				Reference = Arg;
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Overwrites the bound pointer and releases nothing.
		/// </summary>
		unsafe public void SetIFReference(CalteVik.IPainterManagement* Arg)
		{
			Reference = Arg;
		}

		private List<String> Get2DPainter0_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Get3DPainter1_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> GetSurface2_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Begin3_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::ILayerFrame*");
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> End4_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// End4 carries two unsigned ints and a char vector, while End5 has none. The suffix
			// keeps the two overloads apart.
			Typelist.Add("unsigned int");
			Typelist.Add("unsigned int");
			Typelist.Add("std::vector<char,std::allocator<char> >");
			return Typelist;
		}

		private List<String> End5_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Cancel6_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Clear7_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> InitSmartClear8_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> SmartClear9_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// A single bool parameter. Changing it to int would break the text match.
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> SetLayerIsOpaque10_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> GetLayerIsOpaque11_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> DecayBuffer12_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> SetDecayFreeze13_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> IncrementUpdateCounter14_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> GetMaxCounterValue15_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

	}
}
