/*
 * Declares the COM contract for a one-dimensional series of UInt32 values. It matches the other
 * series interfaces in shape: offset and append writes from arrays or lists by ref, count and
 * ring-buffer control, single values, axis and scale types, a UInt32 not-a-number value and a
 * start index. No call reports success or failure.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    [ComVisible(true), Guid("1E273603-240C-45f1-AA81-50C0090166DA"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDataArray_unsigned_int
    {
        void SetValues(ref UInt32[] Values, uint uOffset);

        void SetValues(ref List<UInt32> Values, uint uOffset);

        void SetValuesAndAdjustCount(ref UInt32[] Values, uint uOffset);

        void SetValuesAndAdjustCount(ref List<UInt32> Values, uint uOffset);

        void AppendValues(ref UInt32[] Values);

        void AppendValues(ref List<UInt32> Values);

        void SetEvaluationType(ParameterEvaluation Arg1);

        /// <summary>
        /// The trailing bool argument is marshaled as one byte.
        /// </summary>
        void SetCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        UInt32 GetCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        void SetRingbufferCapacity(UInt32 Arg1);

        UInt32 GetRingbufferCapacity();

        /// <summary>
        /// Position and value are both UInt32 in this interface.
        /// </summary>
        void SetValue(UInt32 Arg1, UInt32 Arg2);

        void SetAxisType(AxisType Arg1);

        AxisType GetAxisType();

        void SetScaleType(ScaleType Arg1);

        ScaleType GetScaleType();

        void SetNotANumberValue(UInt32 Arg1);

        UInt32 GetNotANumberValue();
        
        void SetDataStartIndex(UInt32 Arg1);

        UInt32 GetDataStartIndex();
    }
}
