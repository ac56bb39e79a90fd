/*
 * Declares the COM contract for an array of float triples. It matches the double triple array:
 * flat float arrays or lists by ref for offset and append writes, count and ring-buffer control,
 * and three floats per position through SetTriple. Axis and scale settings are keyed by an int,
 * and a float not-a-number value and a start index complete it.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    [ComVisible(true), Guid("756DE04A-5CE2-4e48-8B56-12B0B6699025"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDataTripleArray_float
    {
        void SetValues(ref float[] Values, uint uOffset);

        void SetValues(ref List<float> Values, uint uOffset);

        void SetValuesAndAdjustCount(ref float[] Values, uint uOffset);

        void SetValuesAndAdjustCount(ref List<float> Values, uint uOffset);

        void AppendValues(ref float[] Values);

        void AppendValues(ref List<float> Values);

        void SetEvaluationType(ParameterEvaluation Arg1);

        /// <summary>
        /// The bool flag crosses as one byte.
        /// </summary>
        void SetCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        UInt32 GetCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        void SetRingbufferCapacity(UInt32 Arg1);

        UInt32 GetRingbufferCapacity();

        /// <summary>
        /// Sets three float values at one UInt32 position in a single call.
        /// </summary>
        void SetTriple(UInt32 Arg1, float Arg2, float Arg3, float Arg4);

        /// <summary>
        /// Axis and scale calls take an int in both directions, unlike the single-array interfaces.
        /// </summary>
        void SetAxisType(int Arg1, AxisType Arg2);

        AxisType GetAxisType(int Arg1);

        void SetScaleType(int Arg1, ScaleType Arg2);

        ScaleType GetScaleType(int Arg1);

        void SetNotANumberValue(float Arg1);

        float GetNotANumberValue();

        void SetDataStartIndex(UInt32 Arg1);

        UInt32 GetDataStartIndex();
    }
}
