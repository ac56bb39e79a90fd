/*
 * Declares the COM contract for a two-dimensional grid of UInt32 values. It has the same calls as
 * the byte grid: fill a block, overwrite a rectangle with a fill value, set or add rows, and set
 * single values. It also reads or changes start row, index and reserved counts, ring-buffer
 * settings, axis and scale types, and a not-a-number value. Each bulk call takes either a UInt32
 * array or a List<UInt32> by ref, so the implementation may replace the caller's object.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// The GUID is what distinguishes this interface from the other grid element types in COM.
    /// IDispatch makes every member callable by name from late-bound clients.
    /// </summary>
    [ComVisible(true), Guid("B3553264-C62A-49d4-8CFC-5EECBFAA2B7C"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IData2DimArray_unsigned_int
    {
        /// <summary>
        /// A bool result marked U1 comes back as one byte, with zero meaning false.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref UInt32[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref List<UInt32> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        /// <summary>
        /// Its arguments match Set2DimValues one for one.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref UInt32[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref List<UInt32> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        /// <summary>
        /// The fill value here is UInt32, matching the element type.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref UInt32[] Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, UInt32 fillValue);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref List<UInt32> Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, UInt32 fillValue);

        /// <summary>
        /// Only start offsets are given. The number of values written is not passed as an argument.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref UInt32[] Values, UInt32 uXOffset, UInt32 uYOffset);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref List<UInt32> Values, UInt32 uXOffset, UInt32 uYOffset);

        /// <summary>
        /// uRowCount is passed apart from Values, so the signature itself does not link it to the
        /// list length.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref UInt32[] Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref List<UInt32> Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref UInt32[] Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref List<UInt32> Values, UInt32 uRowCount);

        void SetDataStartYIndex(UInt32 uStartYIndex);

        UInt32 GetDataStartYIndex();

        void SetEvaluationType(ParameterEvaluation Arg1);

        /// <summary>
        /// The two trailing bool arguments are each marshaled as one byte.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndexCount(UInt32 Arg1, UInt32 Arg2, UInt32 Arg3, [MarshalAs(UnmanagedType.U1)] bool Arg4, [MarshalAs(UnmanagedType.U1)] bool Arg5);

        /// <summary>
        /// The values come back through ref parameters rather than as a return value, which allows
        /// three results from one call.
        /// </summary>
        void GetIndexCount(ref UInt32 Arg1, ref UInt32 Arg2, ref UInt32 Arg3);

        /// <summary>
        /// Like SetIndexCount, this call takes bool flags marshaled as single bytes and returns a
        /// one-byte success result.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReservedDataCount(UInt32 Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2, [MarshalAs(UnmanagedType.U1)] bool Arg3);

        UInt32 GetReservedDataCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        /// <summary>
        /// In the grid interfaces, ring-buffer capacity also takes a bool flag, unlike the
        /// single-array interfaces.
        /// </summary>
        void SetRingbufferCapacity(UInt32 Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        UInt32 GetRingbufferCapacity();

        /// <summary>
        /// AppendNewRows and SetValue take the element value as UInt32.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendNewRows(UInt32 Arg1, UInt32 Arg2);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetValue(UInt32 Arg1, UInt32 Arg2, UInt32 Arg3);

        void SetAxisType(AxisType Arg1);

        AxisType GetAxisType();

        void SetScaleType(ScaleType Arg1);

        ScaleType GetScaleType();

        void SetNotANumberValue(UInt32 Arg1);

        UInt32 GetNotANumberValue();
    }
}
