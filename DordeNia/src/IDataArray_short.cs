/*
 * Declares the COM contract for a one-dimensional series of short values, with the same shape as
 * the double and float series. It covers offset and append writes from arrays or lists passed by
 * ref, count and ring-buffer settings, single values, axis and scale types, a short not-a-number
 * value and a start index.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    [ComVisible(true), Guid("4664B562-0DB8-4d74-A5DC-BD889EBF8261"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDataArray_short
    {
        void SetValues(ref short[] Values, uint uOffset);

        void SetValues(ref List<short> Values, uint uOffset);

        void SetValuesAndAdjustCount(ref short[] Values, uint uOffset);

        void SetValuesAndAdjustCount(ref List<short> Values, uint uOffset);

        void AppendValues(ref short[] Values);

        void AppendValues(ref List<short> Values);

        void SetEvaluationType(ParameterEvaluation Arg1);

        /// <summary>
        /// The bool argument crosses as one byte because of U1.
        /// </summary>
        void SetCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        UInt32 GetCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        void SetRingbufferCapacity(UInt32 Arg1);

        UInt32 GetRingbufferCapacity();

        void SetValue(UInt32 Arg1, short Arg2);

        void SetAxisType(AxisType Arg1);

        AxisType GetAxisType();

        void SetScaleType(ScaleType Arg1);

        ScaleType GetScaleType();

        /// <summary>
        /// The not-a-number marker is a short, so it takes up one ordinary integer value.
        /// </summary>
        void SetNotANumberValue(short Arg1);

        short GetNotANumberValue();

        void SetDataStartIndex(UInt32 Arg1);

        UInt32 GetDataStartIndex();
    }
}
