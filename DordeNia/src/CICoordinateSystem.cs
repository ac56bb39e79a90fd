/*
 * Wraps a raw native coordinate-system interface pointer so that managed code can call its
 * methods. Every public method packs its arguments into an object array in parameter order. It
 * then hands that array to the inherited CallNative, together with Reference, the native method
 * name, a list of native parameter type names, the reflected calling method, and the managed and
 * native return types. For each ref parameter the matching array slot is unboxed back after the
 * call, so the wrapper relies on CallNative writing results into the array it was given. Reference
 * is only stored by the constructors and SetIFReference, never checked or released here.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Implements ICoordinateSystem, the interface that
	/// CSmartPtr_CCoordinateSystem_ICoordinateSystem returns from op_MemberSelection, and gets
	/// CallNative and Dispose from its base.
	/// </summary>
	public unsafe class CICoordinateSystem : CWrapperHelper, ICoordinateSystem
	{
		/// <summary>
		/// Address of the native interface, passed unchanged to every CallNative below.
		/// CSmartPtr_CCoordinateSystem_ICoordinateSystem hides this field with its own Reference
		/// and sets this one, through base.Reference, to the object pointer held in its smart
		/// pointer.
		/// </summary>
		public CalteVik.ICoordinateSystem* Reference;

		// Default constructor
		public CICoordinateSystem()
		{
			// If the body throws, base.Dispose(true) runs first and the bare throw then rethrows
			// with the original stack trace; each constructor uses this same guard.
			try
			{
				// A null Reference leaves the wrapper empty until SetIFReference or a subclass
				// fills it; the methods below pass it to CallNative as is.
				Reference = null;
			}
			catch
			{
				base.Dispose(true);
				throw;
			}
		}

		// Constructor taking an IntPtr
		public CICoordinateSystem(IntPtr Arg)
		{
			try
			{
				// The IntPtr is cast without any check, so IntPtr.Zero gives a null Reference and
				// any other value is taken as the address of a native ICoordinateSystem.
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
				// Stores the typed pointer as given; no copy is made and nothing is added to or
				// released on the native object.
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
			// Replaces the pointer in place; the previous one is neither released nor checked, and
			// every later call goes to the new address.
			Reference = Arg;
		}

		// Returns the call signature of the BaseObject method
		private List<string> BaseObject0_Signature()
		{
			// Each signature list names the native parameter types in parameter order, with ref
			// parameters included as plain types, and an empty list stands for no parameters. A
			// new list is built on every call. The trailing number in each name is only an index:
			// every wrapper method below names its list explicitly.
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

			// Four ints, one per ref parameter of GetDiagramAreaGeometry; nothing in the list
			// marks them as outputs.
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

			// The four GetPosition lists differ in count and types, which is how the overloads are
			// told apart. List 7 has two doubles, two scale types and a float point, and list 8
			// drops the scale types. Lists 9 and 10 take an int, a double and a float, with 9
			// adding a scale type before the float.
			S.Add("double");
			S.Add("double");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("CalteVik::ICoreTypes::ScaleType");
			S.Add("CalteVik::CPoint<float>");
			return S;
		}

		// Returns the call signature of the GetPosition method
		private List<string> GetPosition8_Signature()
		{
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
			// List 11 carries the extra scale type of the four-argument GetValueAt; list 12
			// matches the three-argument one.
			List<string> S = new List<string>();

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

			// Seven entries in the same order as the wrapper's __Args: a point, two scale types,
			// two axis types and two doubles.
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

			// SetViewportScaled and GetViewportScaled have identical lists; only the native method
			// name passed with them separates the two calls.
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

			// The two 3D viewport lists are identical, two C3DPoint<double> each, just as the
			// percent lists are two CPoint<double> each.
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

		/// <summary>
		/// The managed type and the full native smart-pointer type name are passed together. The
		/// cast yields null when CallNative returns null and throws InvalidCastException for any
		/// other type.
		/// </summary>
		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe bool SetDiagramArea(string pId)
		{
			object[] __Args = new object[] { pId };
			// (bool) is an unboxing, so a null or non-bool result from CallNative throws instead
			// of reading as false; the same holds for the int and enum results below.
			object __RetVal = CallNative(Reference, "SetDiagramArea", SetDiagramArea1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetDiagramArea()
		{
			object[] __Args = new object[] { };
			// A null result from CallNative comes back as a null string; this is a reference cast,
			// not an unboxing.
			object __RetVal = CallNative(Reference, "GetDiagramArea", GetDiagramArea2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void GetDiagramAreaGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight)
		{
			// The current ref values go in as boxed copies, so the native side receives them as
			// inputs too. After the call slots 0 to 3 are unboxed back in order. If CallNative
			// leaves {10, 20, 300, 200} in the array, then iLeft is 10, iTop 20, iWidth 300 and
			// iHeight 200. A slot left untouched returns the caller's own value.
			object[] __Args = new object[] { iLeft, iTop, iWidth, iHeight };
			CallNative(Reference, "GetDiagramAreaGeometry", GetDiagramAreaGeometry3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			iLeft = (int)__Args[0]; iTop = (int)__Args[1]; iWidth = (int)__Args[2]; iHeight = (int)__Args[3];
		}

		public virtual unsafe bool SetScale(int iIndex, string pID)
		{
			object[] __Args = new object[] { iIndex, pID };
			object __RetVal = CallNative(Reference, "SetScale", SetScale4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetScale(int iIndex)
		{
			object[] __Args = new object[] { iIndex };
			object __RetVal = CallNative(Reference, "GetScale", GetScale5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe ScaleType GetScaleType(int iIndex)
		{
			object[] __Args = new object[] { iIndex };
			// iIndex is passed through with no range check against GetNrOfScales; the result is
			// unboxed to ScaleType.
			object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
			return (ScaleType)__RetVal;
		}

		public virtual unsafe bool GetPosition(int iIndex, double dValue, ref float fPos)
		{
			// This three-argument overload pairs with list 10 and the next one with list 9.
			// Swapping them would send a list whose length differs from __Args. fPos is read back
			// from slot 2.
			object[] __Args = new object[] { iIndex, dValue, fPos };
			object __RetVal = CallNative(Reference, "GetPosition", GetPosition10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			fPos = (float)__Args[2];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetPosition(int iIndex, double dValue, ScaleType eDataScaleType, ref float fPos)
		{
			object[] __Args = new object[] { iIndex, dValue, eDataScaleType, fPos };
			object __RetVal = CallNative(Reference, "GetPosition", GetPosition9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			fPos = (float)__Args[3];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetPosition(double iIndex, double dValue, ref CPoint_float fPos)
		{
			// The first parameter is a double named iIndex, matching list 8's leading double. Both
			// values go in, and the point comes back from slot 2.
			object[] __Args = new object[] { iIndex, dValue, fPos };
			object __RetVal = CallNative(Reference, "GetPosition", GetPosition8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			fPos = (CPoint_float)__Args[2];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetPosition(double dValueOfScale0, double dValueOfScale1, ScaleType eDataScaleType0, ScaleType eDataScaleType1, ref CPoint_float pos)
		{
			// pos sits in slot 4, after two values and two scale types; only that slot is copied
			// back, so the other arguments keep their caller values.
			object[] __Args = new object[] { dValueOfScale0, dValueOfScale1, eDataScaleType0, eDataScaleType1, pos };
			object __RetVal = CallNative(Reference, "GetPosition", GetPosition7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			pos = (CPoint_float)__Args[4];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetValueAt(int iIndex, float fPos, ref double dValue)
		{
			object[] __Args = new object[] { iIndex, fPos, dValue };
			// A float position goes in at slot 1 and dValue is read back from slot 2; the
			// scale-type overload below shifts it to slot 3.
			object __RetVal = CallNative(Reference, "GetValueAt", GetValueAt12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			dValue = (double)__Args[2];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetValueAt(int iIndex, float fPos, ScaleType eScaleType, ref double dValue)
		{
			object[] __Args = new object[] { iIndex, fPos, eScaleType, dValue };
			object __RetVal = CallNative(Reference, "GetValueAt", GetValueAt11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			dValue = (double)__Args[3];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetValuesAt(ref CPoint_float pos, ref double dVal0, ref double dVal1)
		{
			object[] __Args = new object[] { pos, dVal0, dVal1 };
			object __RetVal = CallNative(Reference, "GetValuesAt", GetValuesAt13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// pos is a ref parameter, so it is also copied back from slot 0 along with both
			// values; whatever CallNative leaves there replaces the caller's point.
			pos = (CPoint_float)__Args[0]; dVal0 = (double)__Args[1]; dVal1 = (double)__Args[2];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetValuesAtScaled(ref CPoint_float pos, ScaleType eScaleType0, ScaleType eScaleType1, AxisType eAxisType0, AxisType eAxisType1, ref double dVal0, ref double dVal1)
		{
			object[] __Args = new object[] { pos, eScaleType0, eScaleType1, eAxisType0, eAxisType1, dVal0, dVal1 };
			// Slots 1 to 4 (two scale types, two axis types) are inputs only. Only slot 0 (pos),
			// slot 5 (dVal0) and slot 6 (dVal1) are read back.
			object __RetVal = CallNative(Reference, "GetValuesAtScaled", GetValuesAtScaled14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			pos = (CPoint_float)__Args[0]; dVal0 = (double)__Args[5]; dVal1 = (double)__Args[6];
			return (bool)__RetVal;
		}

		public virtual unsafe int GetNrOfScales()
		{
			object[] __Args = new object[] { };
			// The count is not cached; each call goes through CallNative again.
			object __RetVal = CallNative(Reference, "GetNrOfScales", GetNrOfScales15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}

		public virtual unsafe bool IsZoomed()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "IsZoomed", IsZoomed16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetViewportScaled(CPoint_double ViewMin, CPoint_double ViewMax, AxisType eAxisType0, AxisType eAxisType1)
		{
			object[] __Args = new object[] { ViewMin, ViewMax, eAxisType0, eAxisType1 };
			// ViewMin and ViewMax go in by value here. GetViewportScaled takes the same four
			// arguments but by ref, and copies slots 0 and 1 back; the axis types are inputs in
			// both.
			object __RetVal = CallNative(Reference, "SetViewportScaled", SetViewportScaled17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetViewportScaled(ref CPoint_double ViewMin, ref CPoint_double ViewMax, AxisType eAxisType0, AxisType eAxisType1)
		{
			object[] __Args = new object[] { ViewMin, ViewMax, eAxisType0, eAxisType1 };
			object __RetVal = CallNative(Reference, "GetViewportScaled", GetViewportScaled18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			ViewMin = (CPoint_double)__Args[0]; ViewMax = (CPoint_double)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetViewportPercent(CPoint_double ViewMin, CPoint_double ViewMax)
		{
			object[] __Args = new object[] { ViewMin, ViewMax };
			// Percent, pixel and 3D viewports are set with a min and a max point and report
			// success as a bool; only the percent and 3D forms have getters here.
			object __RetVal = CallNative(Reference, "SetViewportPercent", SetViewportPercent19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetViewportPercent(ref CPoint_double ViewMin, ref CPoint_double ViewMax)
		{
			object[] __Args = new object[] { ViewMin, ViewMax };
			object __RetVal = CallNative(Reference, "GetViewportPercent", GetViewportPercent20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			ViewMin = (CPoint_double)__Args[0]; ViewMax = (CPoint_double)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetViewportPixel(CPoint_float ViewMinPix, CPoint_float ViewMaxPix)
		{
			object[] __Args = new object[] { ViewMinPix, ViewMaxPix };
			object __RetVal = CallNative(Reference, "SetViewportPixel", SetViewportPixel21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void ResetViewport()
		{
			object[] __Args = new object[] { };
			// No arguments, and the void result of CallNative is discarded.
			CallNative(Reference, "ResetViewport", ResetViewport22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool SetViewport3D(C3DPoint_double ViewMin, C3DPoint_double ViewMax)
		{
			object[] __Args = new object[] { ViewMin, ViewMax };
			object __RetVal = CallNative(Reference, "SetViewport3D", SetViewport3D23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetViewport3D(ref C3DPoint_double ViewMin, ref C3DPoint_double ViewMax)
		{
			object[] __Args = new object[] { ViewMin, ViewMax };
			object __RetVal = CallNative(Reference, "GetViewport3D", GetViewport3D24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			ViewMin = (C3DPoint_double)__Args[0]; ViewMax = (C3DPoint_double)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe void SetViewConstraint(ViewConstraint eViewConstraint)
		{
			object[] __Args = new object[] { eViewConstraint };
			// The enum is boxed as the single argument; nothing is returned or read back.
			CallNative(Reference, "SetViewConstraint", SetViewConstraint25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe ViewConstraint GetViewConstraint()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetViewConstraint", GetViewConstraint26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ViewConstraint), "CalteVik::ICoordinateSystem::ViewConstraint", __Args);
			return (ViewConstraint)__RetVal;
		}

		public virtual unsafe void SetZoomUsePercent(bool bUsePercent)
		{
			// The flag is boxed as the only argument; GetZoomUsePercent reads it back as an
			// unboxed bool.
			object[] __Args = new object[] { bUsePercent };
			CallNative(Reference, "SetZoomUsePercent", SetZoomUsePercent27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetZoomUsePercent()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetZoomUsePercent", GetZoomUsePercent28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetZoomGroups(int iZoomGroupX, int iZoomGroupY)
		{
			object[] __Args = new object[] { iZoomGroupX, iZoomGroupY };
			// The X and Y zoom groups are passed as two ints; SetZoomGroup below takes a single
			// int with list 30.
			CallNative(Reference, "SetZoomGroups", SetZoomGroups29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetZoomGroup(int iZoomGroup)
		{
			object[] __Args = new object[] { iZoomGroup };
			CallNative(Reference, "SetZoomGroup", SetZoomGroup30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetZoomGroups(ref int iZoomGroupX, ref int iZoomGroupY)
		{
			object[] __Args = new object[] { iZoomGroupX, iZoomGroupY };
			// Both ints go in as boxed copies of the caller's values, and slots 0 and 1 are
			// unboxed back after the call.
			CallNative(Reference, "GetZoomGroups", GetZoomGroups31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			iZoomGroupX = (int)__Args[0]; iZoomGroupY = (int)__Args[1];
		}

		public virtual unsafe bool GetPositionScaled(double dVal0, double dVal1, ScaleType eScaleType0, ScaleType eScaleType1, AxisType eAxisType0, AxisType eAxisType1, ref CPoint_float pos)
		{
			// Seven slots in list 32's order. Only slot 6 (pos) is read back; the two values and
			// the four scale and axis types are inputs.
			object[] __Args = new object[] { dVal0, dVal1, eScaleType0, eScaleType1, eAxisType0, eAxisType1, pos };
			object __RetVal = CallNative(Reference, "GetPositionScaled", GetPositionScaled32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			pos = (CPoint_float)__Args[6];
			return (bool)__RetVal;
		}

		public virtual unsafe ScaleOrientation GetScaleOrientation(int iIndex)
		{
			object[] __Args = new object[] { iIndex };
			// Like GetScaleType, this takes a scale index unchecked and unboxes an enum result.
			object __RetVal = CallNative(Reference, "GetScaleOrientation", GetScaleOrientation33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleOrientation), "CalteVik::ScaleOrientation", __Args);
			return (ScaleOrientation)__RetVal;
		}

		public virtual unsafe CoordinateType GetCoordinateType()
		{
			object[] __Args = new object[] { };
			// No arguments; the result is unboxed to CoordinateType, so a null or differently
			// typed result throws.
			object __RetVal = CallNative(Reference, "GetCoordinateType", GetCoordinateType34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
			return (CoordinateType)__RetVal;
		}
	}
}
