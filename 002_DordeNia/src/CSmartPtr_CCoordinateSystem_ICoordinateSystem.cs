using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Inherits the coordinate-system wrapper but declares its own Reference field, which hides the
	/// inherited one rather than replacing it; code using a base-typed variable sees the other
	/// field.
	/// </summary>
	public unsafe class CSmartPtr_CCoordinateSystem_ICoordinateSystem : CICoordinateSystem
	{
		/// <summary>
		/// Typed to a different native type than the inherited Reference.
		/// </summary>
		public CalteVik.cl* Reference;

		// Returns the call signature of a CSmartPtr constructor
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem0_Signature()
		{
			List<string> S = new List<string>();

			// Overloads 0 and 1 differ by one leading char* entry; the numeric suffix separates
			// the otherwise same-named constructors.
			S.Add("char*");
			S.Add("CalteVik::CChartDisplay*");
			return S;
		}

		// Returns the call signature of a CSmartPtr constructor
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem1_Signature()
		{
			List<string> S = new List<string>();

			S.Add("char*");
			S.Add("char*");
			S.Add("CalteVik::CChartDisplay*");
			return S;
		}

		// Returns the call signature of a CSmartPtr constructor
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem2_Signature()
		{
			List<string> S = new List<string>();

			S.Add("CalteVik::CPtr*");
			return S;
		}

		// Returns the call signature of a CSmartPtr constructor
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem3_Signature()
		{
			List<string> S = new List<string>();

			// Copy-style overload taking another smart pointer of the same template arguments.
			S.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>");
			return S;
		}

		// Returns the call signature of the CSmartPtr method
		private List<string> CSmartPtr_CCoordinateSystem_ICoordinateSystem4_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the Create method
		private List<string> Create5_Signature()
		{
			List<string> S = new List<string>();

			// Same parameter list as constructor overload 1.
			S.Add("char*");
			S.Add("char*");
			S.Add("CalteVik::CChartDisplay*");
			return S;
		}

		// Returns the call signature of the Find method
		private List<string> Find6_Signature()
		{
			List<string> S = new List<string>();

			S.Add("char*");
			S.Add("CalteVik::CChartDisplay*");
			return S;
		}

		// Returns the call signature of the operator-> method
		private List<string> operator__ref7_Signature()
		{
			// Suffix "_ref" stands for the arrow operator, since that symbol cannot appear in a C#
			// method name.
			List<string> S = new List<string>();

			return S;
		}

	}
}
