/*
 * Turns managed sequences and single values into typed calls on the native IFacData interface.
 * Each member first gets a short-lived CIFacData from NativeData inside a using block, and returns
 * false when there is no native object. The sequence setters then cut and convert the data with
 * Slice and choose between appending and writing at an offset. The element type comes from the
 * method called or, for SetCollection and SetStateCollection, from the first element, so a mixed
 * sequence is converted to that first type. A failed conversion is not turned into false: the
 * exception from Convert reaches the caller.
 */
using CalteVik;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Second part of CWIFacData: the typed setters behind the Array/IEnumerable dispatch of the first
    /// part. Each converts the managed data to a typed array (slice uSrcOffset, uCountToCopy; a count
    /// of 0 takes the rest) and calls the native IFacData member through the CIFacData wrapper.
    /// </summary>
    public partial class CWIFacData
    {
        /// <summary>
        /// The native IFacData behind Reference, as a wrapper for one call (null without Reference);
        /// disposing it frees the call's argument memory.
        /// </summary>
        private unsafe CIFacData NativeData()
        {
            // A new wrapper is made on every call, so nothing native is cached between calls. Each
            // caller in this part disposes it with a using block.
            return Reference == null ? null : new CIFacData(Reference);
        }

        /// <summary>
        /// The elements of Data from uSrcOffset on, uCount of them (all when 0), converted to T.
        /// </summary>
        internal static T[] Slice<T>(IEnumerable Data, UInt32 uSrcOffset, UInt32 uCount)
        {
            // The result length is only known once the loop ends, so elements are collected in a
            // list. A null Data gives an empty array rather than an exception, and that empty
            // array is passed on to the native call.
            List<T> Values = new List<T>();
            if (Data == null)
                return Values.ToArray();
            // i counts every element seen, skipped or kept. It is a long, so a sequence longer
            // than UInt32.MaxValue cannot make it wrap.
            long i = 0;
            foreach (object Value in Data)
            {
                // Example with Data {1.6, 2.4, 3.5, 4.0}, uSrcOffset 1, uCount 2 and T short: 1.6
                // is skipped, 2.4 and 3.5 are kept, and 4.0 meets the count check and ends the
                // loop, giving {2, 4}.
                if (i++ < uSrcOffset)
                    continue;
                // The count check runs only for elements past the offset, so one element beyond
                // the last kept one is read before the loop stops. An offset past the end yields
                // an empty array.
                if (uCount != 0 && Values.Count >= uCount)
                    break;
                // A value already of type T is cast directly; any other goes through
                // Convert.ChangeType. For integer targets that rounds to nearest with ties to even
                // (3.5 to 4, 2.5 to 2). It throws OverflowException when a value is outside the
                // range of T, and InvalidCastException for a null or non-convertible element.
                Values.Add(Value is T ? (T)Value : (T)Convert.ChangeType(Value, typeof(T), System.Globalization.CultureInfo.InvariantCulture));
            }
            return Values.ToArray();
        }

        // ---------------------------------------------------------------- tuple axes
        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetDoubleData(FacTupleDataAxes eTupleDataAxes, IEnumerable Data, UInt32 uDestOffset, bool bAppend, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            // Every typed setter below has this shape: get the native wrapper, slice and convert
            // the data, then either append or write starting at uDestOffset.
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                double[] Values = Slice<double>(Data, uSrcOffset, uCountToCopy);
                // AppendData takes no destination index, so uDestOffset only matters when bAppend
                // is false.
                return bAppend ? pData.AppendData(eTupleDataAxes, ref Values) : pData.SetData(eTupleDataAxes, ref Values, uDestOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetFloatData(FacTupleDataAxes eTupleDataAxes, IEnumerable Data, UInt32 uDestOffset, bool bAppend, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                // Doubles converted to float lose precision, and Convert does not throw for a
                // double beyond the float range.
                float[] Values = Slice<float>(Data, uSrcOffset, uCountToCopy);
                return bAppend ? pData.AppendData(eTupleDataAxes, ref Values) : pData.SetData(eTupleDataAxes, ref Values, uDestOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetShortData(FacTupleDataAxes eTupleDataAxes, IEnumerable Data, UInt32 uDestOffset, bool bAppend, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                // Short is the narrowest target here. A double such as 40000.0, or an int above
                // 32767, throws OverflowException from Slice instead of making the method return
                // false.
                short[] Values = Slice<short>(Data, uSrcOffset, uCountToCopy);
                return bAppend ? pData.AppendData(eTupleDataAxes, ref Values) : pData.SetData(eTupleDataAxes, ref Values, uDestOffset);
            }
        }

        /// <summary>Overwrite writes the slice from uDestOffset on, without appending.</summary>
        [return: MarshalAs(UnmanagedType.U1)]
        private bool OverwriteDoubleData(FacTupleDataAxes eTupleDataAxes, IEnumerable Data, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            // The Overwrite helpers take uSrcOffset before uDestOffset, the reverse of the Set
            // helpers, and reorder them here with bAppend fixed to false. Swapping the two
            // arguments would use the source offset as the destination.
            return SetDoubleData(eTupleDataAxes, Data, uDestOffset, false, uSrcOffset, uCountToCopy);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool OverwriteFloatData(FacTupleDataAxes eTupleDataAxes, IEnumerable Data, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            return SetFloatData(eTupleDataAxes, Data, uDestOffset, false, uSrcOffset, uCountToCopy);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool OverwriteShortData(FacTupleDataAxes eTupleDataAxes, IEnumerable Data, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            return SetShortData(eTupleDataAxes, Data, uDestOffset, false, uSrcOffset, uCountToCopy);
        }

        // ---------------------------------------------------------------- single axis
        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetDoubleData(FacDataAxis eDataAxis, IEnumerable Data, UInt32 uDestOffset, bool bAppend, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            // This works like the tuple overloads, but the FacDataAxis argument selects the native
            // overloads for a single axis.
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                double[] Values = Slice<double>(Data, uSrcOffset, uCountToCopy);
                return bAppend ? pData.AppendData(eDataAxis, ref Values) : pData.SetData(eDataAxis, ref Values, uDestOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetFloatData(FacDataAxis eDataAxis, IEnumerable Data, UInt32 uDestOffset, bool bAppend, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                float[] Values = Slice<float>(Data, uSrcOffset, uCountToCopy);
                return bAppend ? pData.AppendData(eDataAxis, ref Values) : pData.SetData(eDataAxis, ref Values, uDestOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetShortData(FacDataAxis eDataAxis, IEnumerable Data, UInt32 uDestOffset, bool bAppend, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                short[] Values = Slice<short>(Data, uSrcOffset, uCountToCopy);
                return bAppend ? pData.AppendData(eDataAxis, ref Values) : pData.SetData(eDataAxis, ref Values, uDestOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool OverwriteDoubleData(FacDataAxis eDataAxis, IEnumerable Data, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            // The argument order is reordered for the single-axis overloads in the same way as for
            // the tuple overloads.
            return SetDoubleData(eDataAxis, Data, uDestOffset, false, uSrcOffset, uCountToCopy);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool OverwriteFloatData(FacDataAxis eDataAxis, IEnumerable Data, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            return SetFloatData(eDataAxis, Data, uDestOffset, false, uSrcOffset, uCountToCopy);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool OverwriteShortData(FacDataAxis eDataAxis, IEnumerable Data, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            return SetShortData(eDataAxis, Data, uDestOffset, false, uSrcOffset, uCountToCopy);
        }

        // ---------------------------------------------------------------- single values
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool SetData(FacTupleDataAxes eTupleDataAxes, double dX, double dY)
        {
            using (CIFacData pData = NativeData())
            {
                // The && stops when there is no wrapper. A false result can therefore mean either
                // that no native object exists or that the native call refused the values.
                return pData != null && pData.SetData(eTupleDataAxes, dX, dY);
            }
        }

        /// <summary>Equidistant data: start value and step of the axis.</summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool SetData(FacDataAxis eDataAxis, double dStart, double dDelta)
        {
            using (CIFacData pData = NativeData())
            {
                return pData != null && pData.SetData(eDataAxis, dStart, dDelta);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool SetValue<T>(FacDataAxis eDataAxis, uint uIndex, T Value)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                // Boxing the generic value lets it be tested against concrete types. Short is
                // tested first, then float; anything else (int, long, decimal or an
                // invariant-culture numeric string) becomes a double, so an int 7 is stored as
                // 7.0.
                object pValue = Value;
                if (pValue is short) return pData.SetValue(eDataAxis, uIndex, (short)pValue);
                if (pValue is float) return pData.SetValue(eDataAxis, uIndex, (float)pValue);
                return pData.SetValue(eDataAxis, uIndex, Convert.ToDouble(pValue, System.Globalization.CultureInfo.InvariantCulture));
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool AppendValue<T>(FacDataAxis eDataAxis, T Value)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                object pValue = Value;
                // Dispatch mirrors SetValue: short and float keep their own native overloads, and
                // any other value is appended as a double.
                if (pValue is short) return pData.AppendValue(eDataAxis, (short)pValue);
                if (pValue is float) return pData.AppendValue(eDataAxis, (float)pValue);
                return pData.AppendValue(eDataAxis, Convert.ToDouble(pValue, System.Globalization.CultureInfo.InvariantCulture));
            }
        }

        /// <summary>
        /// The two values at uIndex of the two axes; for a marker this is its position.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool SetTuple<T>(FacTupleDataAxes eTupleDataAxes, uint uIndex, T Value0, T Value1)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                // Only Value0 is tested. Both values have type T, so one overload serves both:
                // SetTuple(axes, 3, 1.5f, 2.5f) goes to the float form at index 3.
                object p0 = Value0, p1 = Value1;
                if (p0 is short) return pData.SetTuple(eTupleDataAxes, uIndex, (short)p0, (short)p1);
                if (p0 is float) return pData.SetTuple(eTupleDataAxes, uIndex, (float)p0, (float)p1);
                return pData.SetTuple(eTupleDataAxes, uIndex, Convert.ToDouble(p0, System.Globalization.CultureInfo.InvariantCulture), Convert.ToDouble(p1, System.Globalization.CultureInfo.InvariantCulture));
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool AppendTuple<T>(FacTupleDataAxes eTupleDataAxes, T Value0, T Value1)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                object p0 = Value0, p1 = Value1;
                if (p0 is short) return pData.AppendTuple(eTupleDataAxes, (short)p0, (short)p1);
                if (p0 is float) return pData.AppendTuple(eTupleDataAxes, (float)p0, (float)p1);
                return pData.AppendTuple(eTupleDataAxes, Convert.ToDouble(p0, System.Globalization.CultureInfo.InvariantCulture), Convert.ToDouble(p1, System.Globalization.CultureInfo.InvariantCulture));
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool SetStateValue(FacStateDataTarget eStateDataTarget, uint uIndex, Int16 Value)
        {
            using (CIFacData pData = NativeData())
            {
                // Int16 state values go straight to the native call with no conversion.
                return pData != null && pData.SetStateValue(eStateDataTarget, uIndex, Value);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool AppendStateValue(FacStateDataTarget eStateDataTarget, Int16 Value)
        {
            using (CIFacData pData = NativeData())
            {
                return pData != null && pData.AppendStateValue(eStateDataTarget, Value);
            }
        }

        // ---------------------------------------------------------------- state data
        [return: MarshalAs(UnmanagedType.U1)]
        private bool DoSetStateData(FacStateDataTarget eStateDataTarget, IEnumerable Data, UInt32 uDestOffset, bool bAppend, UInt32 uSrcOffset, UInt32 uCountToCopy)
        {
            using (CIFacData pData = NativeData())
            {
                if (pData == null) return false;
                // State data is always converted to short. A double state of 2.5 becomes 2 and 3.5
                // becomes 4 under ties-to-even rounding.
                short[] Values = Slice<short>(Data, uSrcOffset, uCountToCopy);
                return bAppend ? pData.AppendStateData(eStateDataTarget, ref Values) : pData.SetStateData(eStateDataTarget, ref Values, uDestOffset);
            }
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool DoOverwriteStateData(FacStateDataTarget eStateDataTarget, IEnumerable Data, UInt32 uSrcOffset, UInt32 uDestOffset, UInt32 uCountToCopy)
        {
            // The offsets are reordered here just as in the Overwrite helpers for axes.
            return DoSetStateData(eStateDataTarget, Data, uDestOffset, false, uSrcOffset, uCountToCopy);
        }

        /// <summary>
        /// State data given as double, float or int values: each becomes the short state it rounds to.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetStateDoubleArray(IEnumerable Data, FacStateDataTarget eStateDataTarget)
        {
            // These seven setters differ only in name. Each writes the whole sequence from
            // destination 0, with source offset and count 0 meaning all elements, and none of them
            // appends.
            return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetStateFloatArray(IEnumerable Data, FacStateDataTarget eStateDataTarget)
        {
            return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetStateIntArray(IEnumerable Data, FacStateDataTarget eStateDataTarget)
        {
            return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetStateDoubleList(IEnumerable Data, FacStateDataTarget eStateDataTarget)
        {
            return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetStateFloatList(IEnumerable Data, FacStateDataTarget eStateDataTarget)
        {
            return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetStateIntList(IEnumerable Data, FacStateDataTarget eStateDataTarget)
        {
            return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        private bool SetStateShortList(IEnumerable Data, FacStateDataTarget eStateDataTarget)
        {
            return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
        }

        /// <summary>
        /// Any other sequence of numbers; uint states keep their type.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        internal bool SetStateCollection(IEnumerable Data, FacStateDataTarget eStateDataTarget)
        {
            // A null sequence is refused before any enumeration. An empty sequence falls through
            // to the short path and passes an empty array.
            if (Data == null) return false;
            IEnumerator pEnum = Data.GetEnumerator();
            // A separate enumerator peeks at the first element only, and Slice enumerates the
            // whole sequence again. When the first element is a uint, every element is converted
            // to uint, so a later negative int throws OverflowException.
            if (pEnum.MoveNext() && pEnum.Current is uint)
            {
                using (CIFacData pData = NativeData())
                {
                    if (pData == null) return false;
                    uint[] Values = Slice<uint>(Data, 0, 0);
                    return pData.SetStateData(eStateDataTarget, ref Values, 0);
                }
            }
            return DoSetStateData(eStateDataTarget, Data, 0, false, 0, 0);
        }

        [return: MarshalAs(UnmanagedType.U1)]
        internal bool SetStateCollection(IEnumerable Data, int iStateDataTarget)
        {
            // The int is cast to the enum without a range check, so an undefined value such as 99
            // reaches the native call unchanged.
            return SetStateCollection(Data, (FacStateDataTarget)iStateDataTarget);
        }

        /// <summary>
        /// A sequence of double, float or short values for the axis iDataAxis (FacDataAxis).
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        internal bool SetCollection(IEnumerable Data, int iDataAxis)
        {
            if (Data == null) return false;
            IEnumerator pEnum = Data.GetEnumerator();
            // The first element alone picks the type. {1f, 2f} takes the float path and {(short)1,
            // (short)2} the short path. An empty sequence, a null first element or ints take the
            // double path, so {1, 2} is written as {1.0, 2.0}.
            object pFirst = pEnum.MoveNext() ? pEnum.Current : null;
            if (pFirst is float) return SetFloatData((FacDataAxis)iDataAxis, Data, 0, false, 0, 0);
            if (pFirst is short) return SetShortData((FacDataAxis)iDataAxis, Data, 0, false, 0, 0);
            return SetDoubleData((FacDataAxis)iDataAxis, Data, 0, false, 0, 0);
        }

        /// <summary>
        /// A two-dimensional array (e.g. byte[,]) for the axis iDataAxis, row by row.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        internal bool SetCollection2D(Array Data, int iDataAxis)
        {
            // Only rank-2 arrays are accepted. Foreach over a rank-2 array yields elements with
            // the last index fastest, so byte[2,3] gives [0,0], [0,1], [0,2], [1,0] and so on.
            // Every element is converted to short whatever its type, and doubles are rounded.
            if (Data == null || Data.Rank != 2) return false;
            return SetShortData((FacDataAxis)iDataAxis, Data, 0, false, 0, 0);
        }
    }
}
