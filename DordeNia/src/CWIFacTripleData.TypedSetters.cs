/*
 * Writes coordinate data to the native triple-data object behind Reference. Each method gets a
 * fresh wrapper from NativeData, disposes it when its using block ends, and returns false when
 * Reference is null. The array setters turn the input enumerable into a typed array with
 * CWIFacData.Slice, then either append it or write it at uOffset. The generic triple members
 * choose the short, float or double native overload from the runtime type of the first value.
 */
using CalteVik;
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Second part of CWIFacTripleData: the typed setters behind the dispatch of the first part and
    /// the single-triple members, through the native IFacTripleData wrapper.
    /// </summary>
    public partial class CWIFacTripleData
    {
        private unsafe CIFacTripleData NativeData()
        {
            // Each call builds a new wrapper, which the caller owns; every method here disposes it
            // through a using block.
            return Reference == null ? null : new CIFacTripleData(Reference);
        }

        /// <summary>
        /// The bool result is marshalled as a single byte.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetDoubleData(FacTripleDataAxes eTripleDataAxes, IEnumerable Data, UInt32 uOffset, bool bAppend)
        {
            using (CIFacTripleData pData = NativeData())
            {
                if (pData == null) return false;
                double[] Values = CWIFacData.Slice<double>(Data, 0, 0);
                // When bAppend is true, uOffset is ignored and the values go after the existing
                // data; otherwise they are written starting at uOffset.
                return bAppend ? pData.AppendData(eTripleDataAxes, ref Values) : pData.SetData(eTripleDataAxes, ref Values, uOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetFloatData(FacTripleDataAxes eTripleDataAxes, IEnumerable Data, UInt32 uOffset, bool bAppend)
        {
            using (CIFacTripleData pData = NativeData())
            {
                if (pData == null) return false;
                float[] Values = CWIFacData.Slice<float>(Data, 0, 0);
                return bAppend ? pData.AppendData(eTripleDataAxes, ref Values) : pData.SetData(eTripleDataAxes, ref Values, uOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetShortData(FacTripleDataAxes eTripleDataAxes, IEnumerable Data, UInt32 uOffset, bool bAppend)
        {
            using (CIFacTripleData pData = NativeData())
            {
                if (pData == null) return false;
                short[] Values = CWIFacData.Slice<short>(Data, 0, 0);
                return bAppend ? pData.AppendData(eTripleDataAxes, ref Values) : pData.SetData(eTripleDataAxes, ref Values, uOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool SetData(FacTripleDataAxes eTripleDataAxes, double dX, double dY, double dZ)
        {
            using (CIFacTripleData pData = NativeData())
            {
                // The && short-circuits, so the native setter runs only when a wrapper exists.
                return pData != null && pData.SetData(eTripleDataAxes, dX, dY, dZ);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool SetTriple<T>(FacTripleDataAxes eTripleDataAxes, uint uIndex, T Value0, T Value1, T Value2)
        {
            using (CIFacTripleData pData = NativeData())
            {
                if (pData == null) return false;
                // Boxing to object lets the generic values be type-tested and unboxed; a direct
                // cast from T to short would not compile.
                object p0 = Value0, p1 = Value1, p2 = Value2;
                // Only Value0 is tested; Value1 and Value2 are unboxed as the same type.
                if (p0 is short) return pData.SetTriple(eTripleDataAxes, uIndex, (short)p0, (short)p1, (short)p2);
                if (p0 is float) return pData.SetTriple(eTripleDataAxes, uIndex, (float)p0, (float)p1, (float)p2);
                return pData.SetTriple(eTripleDataAxes, uIndex, Convert.ToDouble(p0), Convert.ToDouble(p1), Convert.ToDouble(p2));
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool AppendTriple<T>(FacTripleDataAxes eTripleDataAxes, T Value0, T Value1, T Value2)
        {
            using (CIFacTripleData pData = NativeData())
            {
                if (pData == null) return false;
                object p0 = Value0, p1 = Value1, p2 = Value2;
                // Uses the same type dispatch as SetTriple, but appends instead of writing at
                // uIndex.
                if (p0 is short) return pData.AppendTriple(eTripleDataAxes, (short)p0, (short)p1, (short)p2);
                if (p0 is float) return pData.AppendTriple(eTripleDataAxes, (float)p0, (float)p1, (float)p2);
                return pData.AppendTriple(eTripleDataAxes, Convert.ToDouble(p0), Convert.ToDouble(p1), Convert.ToDouble(p2));
            }
        }
    }
}
