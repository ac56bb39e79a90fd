/*
 * Wraps a raw native Cartesian coordinate-system interface pointer held in Reference. Each method
 * boxes its arguments into an array and calls the inherited CallNative with that pointer, the
 * native name, a parameter-type list and the return types, then unboxes the result.
 * CoordinateSystem and BaseObject return smart-pointer wrappers, and the gap size is set and read
 * as a CQuantity.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	public unsafe class CICoordinateSystemCartesian : CWrapperHelper, ICoordinateSystemCartesian
	{
		/// <summary>
		/// Only stored by the constructors and SetIFReference, never released here, and passed
		/// unchanged to each CallNative.
		/// </summary>
		public CalteVik.ICoordinateSystemCartesian* Reference;

		// Default constructor
		public CICoordinateSystemCartesian()
		{
			// base.Dispose(true) runs before the rethrow if the body fails; each constructor has
			// this guard.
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
				// IntPtr.Zero gives a null Reference; the cast cannot check that the address is a
				// native ICoordinateSystemCartesian.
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

			// One CQuantity, matching SetGapSize's single ref parameter.
			S.Add("CalteVik::CQuantity");
			return S;
		}

		// Returns the call signature of the GetGapSize method
		private List<string> GetGapSize3_Signature()
		{
			List<string> S = new List<string>();

			return S;
		}

		public virtual unsafe CSmartPtr_CCoordinateSystem_ICoordinateSystem CoordinateSystem()
		{
			object[] __Args = new object[] { };
			// The returned CSmartPtr_CCoordinateSystem_ICoordinateSystem exposes the
			// ICoordinateSystem methods through op_MemberSelection.
			object __RetVal = CallNative(Reference, "CoordinateSystem", CoordinateSystem0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystem_ICoordinateSystem), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystem,CalteVik::ICoordinateSystem>", __Args);
			return (CSmartPtr_CCoordinateSystem_ICoordinateSystem)__RetVal;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe void SetGapSize(ref CQuantity qGapSize)
		{
			object[] __Args = new object[] { qGapSize };
			// qGapSize is taken by ref, so slot 0 is copied back after the call and may replace
			// the caller's value.
			CallNative(Reference, "SetGapSize", SetGapSize2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			qGapSize = (CQuantity)__Args[0];
		}

		public virtual unsafe CQuantity GetGapSize()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetGapSize", GetGapSize3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
			return (CQuantity)__RetVal;
		}
	}
}
