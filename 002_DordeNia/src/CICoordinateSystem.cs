using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native coordinate-system object; the wrapper only holds the pointer and never
	/// allocates or frees the native object itself.
	/// </summary>
	public unsafe class CICoordinateSystem : CWrapperHelper, ICoordinateSystem
	{
		/// <summary>
		/// Raw native pointer, null until set; callers must check it before dereferencing, and
		/// nothing here keeps the native object alive.
		/// </summary>
		public CalteVik.ICoordinateSystem* Reference;

		// Default constructor
		public CICoordinateSystem()
		{
			try
			{
				// The try/catch pattern is shared by every constructor so a failure releases base
				// resources through Dispose(true) before the exception is rethrown.
				Reference = null;
			}
			catch
			{
				// Dispose(true) runs on the partly built object so base-class resources are
				// released even though construction did not finish.
				base.Dispose(true);
				throw;
			}
		}

		// Constructor taking an IntPtr
		public CICoordinateSystem(IntPtr Arg)
		{
			try
			{
				// The cast does no validation; a zero IntPtr yields a null Reference and any other
				// value is trusted to point at an ICoordinateSystem.
				Reference = (CalteVik.ICoordinateSystem*)Arg;
			}
			catch
			{
				base.Dispose(true);
				throw;
			}
		}

		// Constructor with convertible pointer type
		public CICoordinateSystem(CalteVik.ICoordinateSystem* Arg)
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
		public void SetIFReference(CalteVik.ICoordinateSystem* Arg)
		{
			// Replaces the pointer without releasing the previous one, so ownership of the old
			// native object stays with the caller.
			Reference = Arg;
		}

		// Returns the call signature of the BaseObject method
		private List<string> BaseObject0_Signature()
		{
			// An empty list means the native method takes no parameters.
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the SetDiagramArea method
		private List<string> SetDiagramArea1_Signature()
		{
			List<string> S = new List<string>();

			S.Add("char*");
			return S;
		}

		// Returns the call signature of the GetDiagramArea method
		private List<string> GetDiagramArea2_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the GetDiagramAreaGeometry method
		private List<string> GetDiagramAreaGeometry3_Signature()
		{
			List<string> S = new List<string>();

			// Four ints, in the same order as the native parameters; entries must stay in
			// declaration order because position identifies each argument.
			S.Add("int");
			S.Add("int");
			S.Add("int");
			S.Add("int");
			return S;
		}

		// Returns the call signature of the SetScale method
		private List<string> SetScale4_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			S.Add("char*");
			return S;
		}

		// Returns the call signature of the GetScale method
		private List<string> GetScale5_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			return S;
		}

		// Returns the call signature of the GetScaleType method
		private List<string> GetScaleType6_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			return S;
		}

		// Returns the call signature of the GetPosition method
		private List<string> GetPosition7_Signature()
		{
			List<string> S = new List<string>();

			S.Add("double");
			S.Add("double");
			// GetPosition7 and GetPosition8 differ only by the two ScaleType entries, so the list
			// contents and length are what tell the overloads apart.
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("CalteVik::CPoint<float>");
			return S;
		}

		// Returns the call signature of the GetPosition method
		private List<string> GetPosition8_Signature()
		{
			// Same as GetPosition7 without the ScaleType pair: three entries instead of five.
			List<string> S = new List<string>();

			S.Add("double");
			S.Add("double");
			S.Add("CalteVik::CPoint<float>");
			return S;
		}

		// Returns the call signature of the GetPosition method
		private List<string> GetPosition9_Signature()
		{
			List<string> S = new List<string>();

			// GetPosition9 and GetPosition10 differ only by the ScaleType entry; the numeric
			// suffix, not the method name, keeps overloads distinct.
			S.Add("int");
			S.Add("double");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("float");
			return S;
		}

		// Returns the call signature of the GetPosition method
		private List<string> GetPosition10_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			S.Add("double");
			S.Add("float");
			return S;
		}

		// Returns the call signature of the GetValueAt method
		private List<string> GetValueAt11_Signature()
		{
			List<string> S = new List<string>();

			// GetValueAt11 and GetValueAt12 differ only by the ScaleType entry, four parameters
			// against three.
			S.Add("int");
			S.Add("float");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("double");
			return S;
		}

		// Returns the call signature of the GetValueAt method
		private List<string> GetValueAt12_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			S.Add("float");
			S.Add("double");
			return S;
		}

		// Returns the call signature of the GetValuesAt method
		private List<string> GetValuesAt13_Signature()
		{
			List<string> S = new List<string>();

			S.Add("CalteVik::CPoint<float>");
			S.Add("double");
			S.Add("double");
			return S;
		}

		// Returns the call signature of the GetValuesAtScaled method
		private List<string> GetValuesAtScaled14_Signature()
		{
			List<string> S = new List<string>();

			// Seven parameters: one point, then ScaleType and AxisType pairs, then two doubles,
			// matching the native order.
			S.Add("CalteVik::CPoint<float>");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("CalteVik::ICoreTypes::AxisType");
			S.Add("CalteVik::ICoreTypes::AxisType");
			S.Add("double");
			S.Add("double");
			return S;
		}

		// Returns the call signature of the GetNrOfScales method
		private List<string> GetNrOfScales15_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the IsZoomed method
		private List<string> IsZoomed16_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the SetViewportScaled method
		private List<string> SetViewportScaled17_Signature()
		{
			List<string> S = new List<string>();

			// Set and Get share an identical signature list; keep the two in step if the native
			// declaration changes.
			S.Add("CalteVik::CPoint<double>");
			S.Add("CalteVik::CPoint<double>");
			S.Add("CalteVik::ICoreTypes::AxisType");
			S.Add("CalteVik::ICoreTypes::AxisType");
			return S;
		}

		// Returns the call signature of the GetViewportScaled method
		private List<string> GetViewportScaled18_Signature()
		{
			List<string> S = new List<string>();

			S.Add("CalteVik::CPoint<double>");
			S.Add("CalteVik::CPoint<double>");
			S.Add("CalteVik::ICoreTypes::AxisType");
			S.Add("CalteVik::ICoreTypes::AxisType");
			return S;
		}

		// Returns the call signature of the SetViewportPercent method
		private List<string> SetViewportPercent19_Signature()
		{
			List<string> S = new List<string>();

			S.Add("CalteVik::CPoint<double>");
			S.Add("CalteVik::CPoint<double>");
			return S;
		}

		// Returns the call signature of the GetViewportPercent method
		private List<string> GetViewportPercent20_Signature()
		{
			List<string> S = new List<string>();

			S.Add("CalteVik::CPoint<double>");
			S.Add("CalteVik::CPoint<double>");
			return S;
		}

		// Returns the call signature of the SetViewportPixel method
		private List<string> SetViewportPixel21_Signature()
		{
			List<string> S = new List<string>();

			S.Add("CalteVik::CPoint<float>");
			S.Add("CalteVik::CPoint<float>");
			return S;
		}

		// Returns the call signature of the ResetViewport method
		private List<string> ResetViewport22_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the SetViewport3D method
		private List<string> SetViewport3D23_Signature()
		{
			List<string> S = new List<string>();

			// Uses the three-dimensional point type, unlike the two-dimensional viewport methods
			// above.
			S.Add("CalteVik::C3DPoint<double>");
			S.Add("CalteVik::C3DPoint<double>");
			return S;
		}

		// Returns the call signature of the GetViewport3D method
		private List<string> GetViewport3D24_Signature()
		{
			List<string> S = new List<string>();

			S.Add("CalteVik::C3DPoint<double>");
			S.Add("CalteVik::C3DPoint<double>");
			return S;
		}

		// Returns the call signature of the SetViewConstraint method
		private List<string> SetViewConstraint25_Signature()
		{
			List<string> S = new List<string>();

			// Type names are recorded as native C++ spellings, including nested scope, so they
			// must match the native declaration text exactly.
			S.Add("CalteVik::ICoordinateSystem::ViewConstraint");
			return S;
		}

		// Returns the call signature of the GetViewConstraint method
		private List<string> GetViewConstraint26_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the SetZoomUsePercent method
		private List<string> SetZoomUsePercent27_Signature()
		{
			List<string> S = new List<string>();

			S.Add("bool");
			return S;
		}

		// Returns the call signature of the GetZoomUsePercent method
		private List<string> GetZoomUsePercent28_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		// Returns the call signature of the SetZoomGroups method
		private List<string> SetZoomGroups29_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			S.Add("int");
			return S;
		}

		// Returns the call signature of the SetZoomGroup method
		private List<string> SetZoomGroup30_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			return S;
		}

		// Returns the call signature of the GetZoomGroups method
		private List<string> GetZoomGroups31_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			S.Add("int");
			return S;
		}

		// Returns the call signature of the GetPositionScaled method
		private List<string> GetPositionScaled32_Signature()
		{
			List<string> S = new List<string>();

			S.Add("double");
			S.Add("double");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("CalteVik::ICoreTypes::AxisType");
			S.Add("CalteVik::ICoreTypes::AxisType");
			S.Add("CalteVik::CPoint<float>");
			return S;
		}

		// Returns the call signature of the GetScaleOrientation method
		private List<string> GetScaleOrientation33_Signature()
		{
			List<string> S = new List<string>();

			S.Add("int");
			return S;
		}

		// Returns the call signature of the GetCoordinateType method
		private List<string> GetCoordinateType34_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

	}
}
