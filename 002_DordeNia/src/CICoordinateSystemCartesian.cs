using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native Cartesian coordinate system by pointer; it derives from the helper directly,
	/// not from the CICoordinateSystem wrapper.
	/// </summary>
	public unsafe class CICoordinateSystemCartesian : CWrapperHelper, ICoordinateSystemCartesian
	{
		public CalteVik.ICoordinateSystemCartesian* Reference;

		// Default constructor
		public CICoordinateSystemCartesian()
		{
			try
			{
				Reference = null;
			}
			catch
			{
				base.Dispose(true);
				throw;
			}
		}

		// Constructor taking an IntPtr
		public CICoordinateSystemCartesian(IntPtr Arg)
		{
			try
			{
				// The cast is unchecked; zero gives a null Reference.
				Reference = (CalteVik.ICoordinateSystemCartesian*)Arg;
			}
			catch
			{
				base.Dispose(true);
				throw;
			}
		}

		// Constructor with convertible pointer type
		public CICoordinateSystemCartesian(CalteVik.ICoordinateSystemCartesian* Arg)
		{
			try
			{
				Reference = Arg;
			}
			catch
			{
				base.Dispose(true);
				throw;
			}
		}

		// Sets the wrapped reference
		public void SetIFReference(CalteVik.ICoordinateSystemCartesian* Arg)
		{
			// Replaces the pointer without releasing the previous native object.
			Reference = Arg;
		}

		// Returns the call signature of the CoordinateSystem method
		private List<string> CoordinateSystem0_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the BaseObject method
		private List<string> BaseObject1_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the SetGapSize method
		private List<string> SetGapSize2_Signature()
		{
			List<string> S = new List<string>();

			// The gap size is passed as a native quantity type, not a plain number.
			S.Add("CalteVik::CQuantity");
			return S;
		}

		// Returns the call signature of the GetGapSize method
		private List<string> GetGapSize3_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

	}
}
