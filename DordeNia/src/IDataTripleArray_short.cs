/*
 * Declares the COM contract for an array of short triples. It has the same members as the float
 * and double triple arrays: flat short arrays or lists by ref, count, ring buffer, three shorts
 * per position through SetTriple, axis and scale settings keyed by an int, a short not-a-number
 * value and a start index.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    [ComVisible(true), Guid("22960018-2D29-492a-8A55-64F1E95CB39E"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDataTripleArray_short
    {
        void SetValues(ref short[] Values, uint uOffset);

        void SetValues(ref List<short> Values, uint uOffset);

        void SetValuesAndAdjustCount(ref short[] Values, uint uOffset);

        void SetValuesAndAdjustCount(ref List<short> Values, uint uOffset);

        void AppendValues(ref short[] Values);

        void AppendValues(ref List<short> Values);

        void SetEvaluationType(ParameterEvaluation Arg1);

        /// <summary>
        /// The bool argument is marshaled as a single byte.
        /// </summary>
        void SetCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        UInt32 GetCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        void SetRingbufferCapacity(UInt32 Arg1);

        UInt32 GetRingbufferCapacity();

        /// <summary>
        /// The three shorts for one position arrive together in one call.
        /// </summary>
        void SetTriple(UInt32 Arg1, short Arg2, short Arg3, short Arg4);

        /// <summary>
        /// The int argument comes first and is needed for both reading and writing the axis type.
        /// </summary>
        void SetAxisType(int Arg1, AxisType Arg2);

        AxisType GetAxisType(int Arg1);

        void SetScaleType(int Arg1, ScaleType Arg2);

        ScaleType GetScaleType(int Arg1);

        void SetNotANumberValue(short Arg1);

        short GetNotANumberValue();

        void SetDataStartIndex(UInt32 Arg1);

        UInt32 GetDataStartIndex();
    }
}
