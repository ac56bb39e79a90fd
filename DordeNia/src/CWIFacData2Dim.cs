/*
 * Wraps a native IFacData2Dim pointer held in Reference and routes managed arrays to setters
 * chosen by element type. SetData and AppendData accept two-dimensional arrays, and SetRows
 * accepts one-dimensional ones. Each returns false when Reference is null or the array type
 * matches none of double, float, short or byte. The pointer comes from a constructor or
 * SetIFReference, and explicit disposal clears it before base disposal.
 */
using System;
using System.Runtime.ExceptionServices;
using System.Runtime.InteropServices;
using CalteVik;

namespace DordeNia
{
	public partial class CWIFacData2Dim : CWrapperHelper, WIFacData2Dim
	{
		/// <summary>
		/// A null pointer means there is no target, and every data method then returns false.
		/// </summary>
		internal unsafe CalteVik.IFacData2Dim* Reference;

		public unsafe CWIFacData2Dim()
		{
			// flag stays false only if the try body throws, so base disposal runs just on a failed
			// construction.
			bool flag = false;
			try
			{
				Reference = null;
				flag = true;
			}
			finally
			{
				if (!flag)
				{
					base.Dispose(true);
				}
			}
		}

		/// <summary>
		/// Stores the given pointer unchecked; passing null yields a wrapper whose data methods
		/// return false.
		/// </summary>
		public unsafe CWIFacData2Dim(CalteVik.IFacData2Dim* pIFacData2Dim)
		{
			Reference = pIFacData2Dim;
		}

		private unsafe void ReleaseReference()
		{
			Reference = null;
		}

		[return: MarshalAs(UnmanagedType.U1)]
		public virtual unsafe bool SetData(Fac2DimDataAxis eDataAxis, Array DataArray, int uXOffset, int uYOffset)
		{
			CalteVik.IFacData2Dim* reference = Reference;
			if (reference == null)
			{
				return false;
			}
			// The checks run in order double, float, short, byte, and the first match wins. A null
			// DataArray throws here, because GetType is called on it.
			Type type = DataArray.GetType();
			if (typeof(double[,]).IsAssignableFrom(type))
			{
				// The final false goes with the caller's offsets, while the overloads below pass
				// true with fixed offsets.
				return SetDoubleData(eDataAxis, DataArray, uXOffset, uYOffset, false);
			}
			if (typeof(float[,]).IsAssignableFrom(type))
			{
				return SetFloatData(eDataAxis, DataArray, uXOffset, uYOffset, false);
			}
			if (typeof(short[,]).IsAssignableFrom(type))
			{
				return SetShortData(eDataAxis, DataArray, uXOffset, uYOffset, false);
			}
			if (typeof(byte[,]).IsAssignableFrom(type))
			{
				return SetByteData(eDataAxis, DataArray, uXOffset, uYOffset, false);
			}
			return false;
		}

		[return: MarshalAs(UnmanagedType.U1)]
		public virtual unsafe bool SetData(Fac2DimDataAxis eDataAxis, Array DataArray)
		{
			CalteVik.IFacData2Dim* reference = Reference;
			if (reference == null)
			{
				return false;
			}
			Type type = DataArray.GetType();
			if (typeof(double[,]).IsAssignableFrom(type))
			{
				// Writes from the origin, with both offsets fixed at zero.
				return SetDoubleData(eDataAxis, DataArray, 0, 0, true);
			}
			if (typeof(float[,]).IsAssignableFrom(type))
			{
				return SetFloatData(eDataAxis, DataArray, 0, 0, true);
			}
			if (typeof(short[,]).IsAssignableFrom(type))
			{
				return SetShortData(eDataAxis, DataArray, 0, 0, true);
			}
			if (typeof(byte[,]).IsAssignableFrom(type))
			{
				return SetByteData(eDataAxis, DataArray, 0, 0, true);
			}
			return false;
		}

		[return: MarshalAs(UnmanagedType.U1)]
		public virtual unsafe bool AppendData(Fac2DimDataAxis eDataAxis, Array DataArray)
		{
			CalteVik.IFacData2Dim* reference = Reference;
			if (reference == null)
			{
				return false;
			}
			Type type = DataArray.GetType();
			if (typeof(double[,]).IsAssignableFrom(type))
			{
				// Differs from the SetData overload above only in passing -1 as the Y offset.
				return SetDoubleData(eDataAxis, DataArray, 0, -1, true);
			}
			if (typeof(float[,]).IsAssignableFrom(type))
			{
				return SetFloatData(eDataAxis, DataArray, 0, -1, true);
			}
			if (typeof(short[,]).IsAssignableFrom(type))
			{
				return SetShortData(eDataAxis, DataArray, 0, -1, true);
			}
			if (typeof(byte[,]).IsAssignableFrom(type))
			{
				return SetByteData(eDataAxis, DataArray, 0, -1, true);
			}
			return false;
		}

		[return: MarshalAs(UnmanagedType.U1)]
		public virtual unsafe bool SetRows(Fac2DimDataAxis eDataAxis, Array DataArray, int iRowCount, int iRowOffset)
		{
			CalteVik.IFacData2Dim* reference = Reference;
			if (reference == null)
			{
				return false;
			}
			Type type = DataArray.GetType();
			// These checks match one-dimensional arrays, so a two-dimensional array returns false
			// here; row count and offset pass straight through.
			if (typeof(double[]).IsAssignableFrom(type))
			{
				return SetDoubleRows(eDataAxis, DataArray, iRowCount, iRowOffset, true);
			}
			if (typeof(float[]).IsAssignableFrom(type))
			{
				return SetFloatRows(eDataAxis, DataArray, iRowCount, iRowOffset, true);
			}
			if (typeof(short[]).IsAssignableFrom(type))
			{
				return SetShortRows(eDataAxis, DataArray, iRowCount, iRowOffset, true);
			}
			if (typeof(byte[]).IsAssignableFrom(type))
			{
				return SetByteRows(eDataAxis, DataArray, iRowCount, iRowOffset, true);
			}
			return false;
		}

		/// <summary>
		/// Overwrites the stored pointer; ReleaseReference is not called for the previous value.
		/// </summary>
		internal unsafe void SetIFReference(CalteVik.IFacData2Dim* pIFacData2Dim)
		{
			Reference = pIFacData2Dim;
		}

		[HandleProcessCorruptedStateExceptions]
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool A_0)
		{
			// On the finalizer path Reference is left as is and base disposal gets false.
			if (A_0)
			{
				try
				{
					ReleaseReference();
				}
				finally
				{
					base.Dispose(true);
				}
			}
			else
			{
				base.Dispose(false);
			}
		}
	}
}
