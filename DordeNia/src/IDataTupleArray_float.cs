/*
 * Declares the contract for an array of float data tuples. It covers bulk writes from arrays or
 * lists at an offset or by appending, single tuple writes by index, count and ring-buffer
 * settings, per-axis type and scale, a not-a-number marker value and a data start index.
 */
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface IDataTupleArray_float
    {
        /// <summary>
        /// Values is passed by ref, so an implementation may reassign the caller's array variable
        /// as well as read it.
        /// </summary>
        void SetValues(ref float[] Values, uint uOffset);

        void SetValues(ref List<float> Values, uint uOffset);

        void SetValuesAndAdjustCount(ref float[] Values, uint uOffset);

        void SetValuesAndAdjustCount(ref List<float> Values, uint uOffset);

        void AppendValues(ref float[] Values);

        void AppendValues(ref List<float> Values);

        void SetEvaluationType(ParameterEvaluation Arg1);

        /// <summary>
        /// The bool argument crosses as a single byte (U1), as do the other bool members here.
        /// </summary>
        void SetCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        uint GetCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        void SetRingbufferCapacity(uint Arg1);

        uint GetRingbufferCapacity();

        void SetTuple(uint Arg1, float Arg2, float Arg3);

        void SetAxisType(int Arg1, AxisType Arg2);

        AxisType GetAxisType(int Arg1);

        void SetScaleType(int Arg1, ScaleType Arg2);

        ScaleType GetScaleType(int Arg1);

        void SetNotANumberValue(float Arg1);

        float GetNotANumberValue();

        void SetDataStartIndex(uint Arg1);

        uint GetDataStartIndex();
    }
}
