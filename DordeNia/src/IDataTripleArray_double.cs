/*
 * Declares the COM contract for an array of double triples. It shares the series calls: offset and
 * append writes from flat arrays or lists by ref, count, ring buffer, a not-a-number value and a
 * start index. Single entries are set as three doubles at a UInt32 position, and the axis and
 * scale calls take an int first.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    [ComVisible(true), Guid("632AEB94-96ED-4cd2-95DD-C775AFBEEFED"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDataTripleArray_double
    {
        void SetValues(ref double[] Values, uint uOffset);

        void SetValues(ref List<double> Values, uint uOffset);

        void SetValuesAndAdjustCount(ref double[] Values, uint uOffset);

        void SetValuesAndAdjustCount(ref List<double> Values, uint uOffset);

        void AppendValues(ref double[] Values);

        void AppendValues(ref List<double> Values);

        /// <summary>
        /// The evaluation type is set through this interface but cannot be read back from it.
        /// </summary>
        void SetEvaluationType(ParameterEvaluation Arg1);

        void SetCount(uint Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        UInt32 GetCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        void SetRingbufferCapacity(UInt32 Arg1);

        UInt32 GetRingbufferCapacity();

        /// <summary>
        /// One position takes three double values at once.
        /// </summary>
        void SetTriple(UInt32 Arg1, double Arg2, double Arg3, double Arg4);

        /// <summary>
        /// Both setter and getter take the int first, so each stored setting is looked up by that
        /// int.
        /// </summary>
        void SetAxisType(int Arg1, AxisType Arg2);

        AxisType GetAxisType(int Arg1);

        void SetScaleType(int Arg1, ScaleType Arg2);

        ScaleType GetScaleType(int Arg1);

        void SetNotANumberValue(double Arg1);

        double GetNotANumberValue();

        void SetDataStartIndex(UInt32 Arg1);

        UInt32 GetDataStartIndex();
    }
}
