using System;
using System.Collections;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Media;

namespace DordeNia
{
	/// <summary>
	/// Second part of WFacHistogram: the bar data setters that hand the values to the histogram's
	/// data object (WP_FacDataHistogram). iDataAxis is a FacTupleDataAxes value for tuple data, else
	/// a FacDataAxis value; iCount limits the values sent (negative: all).
	/// </summary>
	public partial class WFacHistogram
	{
		private void SendBarData<T>(bool bTupleData, int iDataAxis, IEnumerable Data, int iCount)
		{
			if (Data == null) return;
			ProvideHistogramData();
			WP_FacDataHistogram pHistogramData = m_HistogramData;
			if (pHistogramData == null || !pHistogramData.IsValid()) return;
			T[] Values = CWIFacData.Slice<T>(Data, 0, iCount < 0 ? 0u : (uint)iCount);
			if (iCount == 0) Values = new T[0];
			if (bTupleData)
				pHistogramData.SetData((FacTupleDataAxes)iDataAxis, Values);
			else
				pHistogramData.SetData((FacDataAxis)iDataAxis, Values);
		}

		private void UpdateBarData(bool bTupleData, int iDataAxis, double[] Data, int iCount)
		{
			SendBarData<double>(bTupleData, iDataAxis, Data, iCount);
		}

		private void UpdateBarData(bool bTupleData, int iDataAxis, float[] Data, int iCount)
		{
			SendBarData<float>(bTupleData, iDataAxis, Data, iCount);
		}

		private void UpdateBarData(bool bTupleData, int iDataAxis, short[] Data, int iCount)
		{
			SendBarData<short>(bTupleData, iDataAxis, Data, iCount);
		}

		private void UpdateBarData(bool bTupleData, int iDataAxis, IEnumerable<double> Data)
		{
			SendBarData<double>(bTupleData, iDataAxis, Data, -1);
		}

		private void UpdateBarData(bool bTupleData, int iDataAxis, IEnumerable<float> Data)
		{
			SendBarData<float>(bTupleData, iDataAxis, Data, -1);
		}

		private void UpdateBarData(bool bTupleData, int iDataAxis, IEnumerable<short> Data)
		{
			SendBarData<short>(bTupleData, iDataAxis, Data, -1);
		}

		/// <summary>
		/// State data (line or fill, iStateDataTarget a FacStateDataTarget) from an observed short
		/// list.
		/// </summary>
		public virtual void SetStateArrayOfShorts(IEnumerable Data, int iStateDataTarget, int iCount)
		{
			if (Data == null) return;
			ProvideHistogramData();
			WP_FacDataHistogram pHistogramData = m_HistogramData;
			if (pHistogramData != null && pHistogramData.IsValid())
			{
				short[] Values = CWIFacData.Slice<short>(Data, 0, iCount < 0 ? 0u : (uint)iCount);
				pHistogramData.SetStateData((FacStateDataTarget)iStateDataTarget, (Array)Values);
			}
			if (null != m_pWCD)
				m_pWCD.SetChanged();
		}

		/// <summary>
		/// The pens and fonts of the histogram are given as Visual; those that are framework
		/// elements become visual children.
		/// </summary>
		protected void CheckAddVisualChildren(List<Visual> ListVC, Visual NewVisual)
		{
			CheckAddVisualChildren(ListVC, NewVisual as FrameworkElement);
		}
	}
}
