/*
 * Turns managed arrays and values into calls on the native IFacData2Dim interface. Each member
 * opens a short-lived CIFacData2Dim from NativeData in a using block, and returns false when there
 * is no native object. Flatten turns a whole grid into one array with x running fastest, which is
 * sent together with its x and y counts. The row setters cut a one-dimensional array into equal
 * rows and send them one at a time through SetRowsOf.
 */
using CalteVik;
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace DordeNia
{
	/// <summary>
	/// Second part of CWIFacData2Dim: the typed setters behind the dispatch of the first part. A
	/// two-dimensional array [x, y] goes to the native IFacData2Dim row by row (y rows of x values);
	/// rows given as one-dimensional arrays go row by row.
	/// </summary>
	public partial class CWIFacData2Dim
	{
		private unsafe CIFacData2Dim NativeData()
		{
			return Reference == null ? null : new CIFacData2Dim(Reference);
		}

		/// <summary>The values of a [x, y] array with x running fastest, as T.</summary>
		private static T[] Flatten<T>(Array DataArray, out uint uXCount, out uint uYCount)
		{
			// Dimension 0 is x and dimension 1 is y, and the copy puts x fastest, the reverse of
			// the C# layout where the last index is fastest. For a [2, 3] array uX is 2 and uY is
			// 3, and element [1, 2] lands at index 2*2+1 = 5 of 6.
			uXCount = (uint)DataArray.GetLength(0);
			uYCount = (uint)DataArray.GetLength(1);
			T[] Values = new T[uXCount * uYCount];
			for (int y = 0; y < uYCount; y++)
				for (int x = 0; x < uXCount; x++)
					Values[y * uXCount + x] = (T)Convert.ChangeType(DataArray.GetValue(x, y), typeof(T), System.Globalization.CultureInfo.InvariantCulture);
			return Values;
		}

		[return: MarshalAs(UnmanagedType.U1)]
		private bool SetDoubleData(Fac2DimDataAxis eDataAxis, Array DataArray, int iXOffset, int iYOffset, bool bAdjustCount)
		{
			using (CIFacData2Dim pData = NativeData())
			{
				if (pData == null) return false;
				uint uX, uY;
				double[] Values = Flatten<double>(DataArray, out uX, out uY);
				// bAdjustCount, iXOffset and iYOffset pass through unchanged. The two counts tell
				// the native side how to split the flat array.
				return pData.SetData(eDataAxis, ref Values, uX, uY, bAdjustCount, iXOffset, iYOffset);
			}
		}

		[return: MarshalAs(UnmanagedType.U1)]
		private bool SetFloatData(Fac2DimDataAxis eDataAxis, Array DataArray, int iXOffset, int iYOffset, bool bAdjustCount)
		{
			using (CIFacData2Dim pData = NativeData())
			{
				if (pData == null) return false;
				uint uX, uY;
				float[] Values = Flatten<float>(DataArray, out uX, out uY);
				return pData.SetData(eDataAxis, ref Values, uX, uY, bAdjustCount, iXOffset, iYOffset);
			}
		}

		[return: MarshalAs(UnmanagedType.U1)]
		private bool SetShortData(Fac2DimDataAxis eDataAxis, Array DataArray, int iXOffset, int iYOffset, bool bAdjustCount)
		{
			using (CIFacData2Dim pData = NativeData())
			{
				if (pData == null) return false;
				uint uX, uY;
				short[] Values = Flatten<short>(DataArray, out uX, out uY);
				return pData.SetData(eDataAxis, ref Values, uX, uY, bAdjustCount, iXOffset, iYOffset);
			}
		}

		[return: MarshalAs(UnmanagedType.U1)]
		private bool SetByteData(Fac2DimDataAxis eDataAxis, Array DataArray, int iXOffset, int iYOffset, bool bAdjustCount)
		{
			using (CIFacData2Dim pData = NativeData())
			{
				if (pData == null) return false;
				uint uX, uY;
				byte[] Values = Flatten<byte>(DataArray, out uX, out uY);
				return pData.SetData(eDataAxis, ref Values, uX, uY, bAdjustCount, iXOffset, iYOffset);
			}
		}

		/// <summary>iRowCount rows of equal length from DataArray, the first at row iRowOffset.</summary>
		private bool SetRowsOf<T>(Fac2DimDataAxis eDataAxis, Array DataArray, int iRowCount, int iRowOffset, Func<CIFacData2Dim, T[], int, bool> SetRow)
		{
			using (CIFacData2Dim pData = NativeData())
			{
				// A row count of zero or less is refused, which also keeps the division below from
				// dividing by zero.
				if (pData == null || iRowCount <= 0) return false;
				// Integer division drops the leftover elements: 10 elements in 3 rows give rows of
				// 3, and element 9 is never sent. GetValue with one index needs a one-dimensional
				// DataArray.
				int iLength = DataArray.Length / iRowCount;
				for (int r = 0; r < iRowCount; r++)
				{
					T[] Row = new T[iLength];
					for (int i = 0; i < iLength; i++)
						Row[i] = (T)Convert.ChangeType(DataArray.GetValue(r * iLength + i), typeof(T), System.Globalization.CultureInfo.InvariantCulture);
					// The first failing row stops the loop and returns false, and rows written
					// before it stay written.
					if (!SetRow(pData, Row, iRowOffset + r))
						return false;
				}
				return true;
			}
		}

		[return: MarshalAs(UnmanagedType.U1)]
		private bool SetDoubleRows(Fac2DimDataAxis eDataAxis, Array DataArray, int iRowCount, int iRowOffset, bool bUnused)
		{
			// bUnused is ignored. The lambda uses the axis captured from this call and writes row
			// iRowOffset + r.
			return SetRowsOf<double>(eDataAxis, DataArray, iRowCount, iRowOffset, (p, Row, y) => p.SetRow(eDataAxis, ref Row, y));
		}

		[return: MarshalAs(UnmanagedType.U1)]
		private bool SetFloatRows(Fac2DimDataAxis eDataAxis, Array DataArray, int iRowCount, int iRowOffset, bool bUnused)
		{
			return SetRowsOf<float>(eDataAxis, DataArray, iRowCount, iRowOffset, (p, Row, y) => p.SetRow(eDataAxis, ref Row, y));
		}

		[return: MarshalAs(UnmanagedType.U1)]
		private bool SetShortRows(Fac2DimDataAxis eDataAxis, Array DataArray, int iRowCount, int iRowOffset, bool bUnused)
		{
			return SetRowsOf<short>(eDataAxis, DataArray, iRowCount, iRowOffset, (p, Row, y) => p.SetRow(eDataAxis, ref Row, y));
		}

		[return: MarshalAs(UnmanagedType.U1)]
		private bool SetByteRows(Fac2DimDataAxis eDataAxis, Array DataArray, int iRowCount, int iRowOffset, bool bUnused)
		{
			return SetRowsOf<byte>(eDataAxis, DataArray, iRowCount, iRowOffset, (p, Row, y) => p.SetRow(eDataAxis, ref Row, y));
		}

		[return: MarshalAs(UnmanagedType.U1)]
		public virtual bool SetValue<T>(Fac2DimDataAxis eDataAxis, uint uXIndex, uint uYIndex, T Value)
		{
			using (CIFacData2Dim pData = NativeData())
			{
				if (pData == null) return false;
				object pValue = Value;
				// Byte is tested first, then short and float; any other value is written as a
				// double.
				if (pValue is byte) return pData.SetValue(eDataAxis, uXIndex, uYIndex, (byte)pValue);
				if (pValue is short) return pData.SetValue(eDataAxis, uXIndex, uYIndex, (short)pValue);
				if (pValue is float) return pData.SetValue(eDataAxis, uXIndex, uYIndex, (float)pValue);
				return pData.SetValue(eDataAxis, uXIndex, uYIndex, Convert.ToDouble(pValue, System.Globalization.CultureInfo.InvariantCulture));
			}
		}

		/// <summary>A [x, y] array of double, float, short or byte for the axis iDataAxis.</summary>
		[return: MarshalAs(UnmanagedType.U1)]
		internal bool Set2DimCollection(Array DataArray, int iDataAxis)
		{
			if (DataArray == null || DataArray.Rank != 2) return false;
			// A null or non-rank-2 array is refused before the int is cast, without a range check,
			// to Fac2DimDataAxis.
			return SetData((Fac2DimDataAxis)iDataAxis, DataArray);
		}
	}
}
