using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Same wrapper pattern as CILabelFormatter, for a native one-dimensional measurement data
	/// description. Empty signature lists again mean the member takes no arguments.
	/// </summary>
	public unsafe class CI1DMeasDataInfo : CWrapperHelper, I1DMeasDataInfo
	{
		public CalteVik.I1DMeasDataInfo* Reference;

		public CI1DMeasDataInfo()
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

		public CI1DMeasDataInfo(IntPtr Arg)
		{
			bool lSucceeded = false;
			try
			{
				// IntPtr.Zero gives a null Reference. No check is made before storing.
				Reference = (CalteVik.I1DMeasDataInfo*)Arg.ToPointer();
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

		public CI1DMeasDataInfo(CalteVik.I1DMeasDataInfo* Arg)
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

		public void SetIFReference(CalteVik.I1DMeasDataInfo* Arg)
		{
			Reference = Arg;
		}

		private List<string> BaseObject0_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetCount1_Signature()
		{
			var lResult = new List<string>();
			// Unsigned 32-bit count. A negative managed int passed here as raw bits wraps, for
			// example -1 becomes 4294967295.
			lResult.Add("unsigned int");
			return lResult;
		}

		private List<string> GetCount2_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetEquidistant3_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetEquidistant4_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetStart5_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("float");
			return lResult;
		}

		private List<string> GetStart6_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetDelta7_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("float");
			return lResult;
		}

		private List<string> GetDelta8_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetData9_Signature()
		{
			var lResult = new List<string>();
			// Bulk data crosses as the native CMemoryPointer template: float samples here and
			// unsigned int indices for the index data.
			lResult.Add("CalteVik::CMemoryPointer<float>");
			return lResult;
		}

		private List<string> GetData10_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetIndexData11_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("CalteVik::CMemoryPointer<unsigned int>");
			return lResult;
		}

		private List<string> GetIndexData12_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetBackToFront13_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetBackToFront14_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetAxisType15_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("CalteVik::ICoreTypes::AxisType");
			return lResult;
		}

		private List<string> GetAxisType16_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetDrawMesh17_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetDrawMesh18_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetMeshLineStyle19_Signature()
		{
			var lResult = new List<string>();
			// This is a pointer to a native style resource object, not a resource name string like
			// the char* style members of CIHotSpotSymbol.
			lResult.Add("CalteVik::IStyleResource*");
			return lResult;
		}

		private List<string> GetMeshLineStyle20_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetUseSeparateMeshData21_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetUseSeparateMeshData22_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetMeshLineSkip23_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("unsigned int");
			return lResult;
		}

		private List<string> GetMeshLineSkip24_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetMeshData25_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("CalteVik::CMemoryPointer<float>");
			return lResult;
		}

		private List<string> GetMeshData26_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		/// <summary>
		/// The change counter can only be read; unlike the other members it has no matching setter.
		/// </summary>
		private List<string> GetChangeCounter27_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}
	}
}
