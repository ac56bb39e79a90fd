using System;
using System.Collections;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Second part of WFacCurve: the typed data setters that hand the curve's values to its data
    /// object (WP_FacDataCurve). iDataAxis is a FacTupleDataAxes value for tuple data, else a
    /// FacDataAxis value; iCount limits the values sent (negative: all).
    /// </summary>
    public partial class WFacCurve
    {
        private void SetDataArray<T>(IEnumerable Data, bool bTupleData, int iDataAxis, int iCount)
        {
            if (Data == null) return;
            ProvideCurveData();
            WP_FacDataCurve pCurveData = m_MyCurveData;
            if (pCurveData == null || !pCurveData.IsValid()) return;
            T[] Values = CWIFacData.Slice<T>(Data, 0, iCount < 0 ? 0u : (uint)iCount);
            if (iCount == 0) Values = new T[0];
            if (bTupleData)
                pCurveData.SetData((FacTupleDataAxes)iDataAxis, Values);
            else
                pCurveData.SetData((FacDataAxis)iDataAxis, Values);
        }

        private void SetDataArrayX(IEnumerable Data, bool bTupleData, int iDataAxis, int iCount = -1)
        {
            SetDataArray<double>(Data, bTupleData, iDataAxis, iCount);
        }

        private void SetDataArrayF(IEnumerable Data, bool bTupleData, int iDataAxis, int iCount = -1)
        {
            SetDataArray<float>(Data, bTupleData, iDataAxis, iCount);
        }

        private void SetDataArrayI(IEnumerable Data, bool bTupleData, int iDataAxis, int iCount = -1)
        {
            SetDataArray<short>(Data, bTupleData, iDataAxis, iCount);
        }

        /// <summary>Any sequence of double values (lists, iterators).</summary>
        private void SetDataListX(IEnumerable Data, bool bTupleData, int iDataAxis)
        {
            SetDataArray<double>(Data, bTupleData, iDataAxis, -1);
        }

        private void SetDataListF(IEnumerable Data, bool bTupleData, int iDataAxis)
        {
            SetDataArray<float>(Data, bTupleData, iDataAxis, -1);
        }

        private void SetDataListI(IEnumerable Data, bool bTupleData, int iDataAxis)
        {
            SetDataArray<short>(Data, bTupleData, iDataAxis, -1);
        }

        /// <summary>
        /// State data (line or symbol fill, iStateDataTarget a FacStateDataTarget) from an observed
        /// short list.
        /// </summary>
        public virtual void SetStateArrayOfShorts(IEnumerable Data, int iStateDataTarget, int iCount)
        {
            if (Data == null) return;
            ProvideCurveData();
            WP_FacDataCurve pCurveData = m_MyCurveData;
            if (pCurveData != null && pCurveData.IsValid())
            {
                short[] Values = CWIFacData.Slice<short>(Data, 0, iCount < 0 ? 0u : (uint)iCount);
                pCurveData.SetStateData((FacStateDataTarget)iStateDataTarget, (Array)Values);
            }
            if (null != m_pWCD)
            {
                m_pWCD.SetChanged();
            }
        }
    }
}
