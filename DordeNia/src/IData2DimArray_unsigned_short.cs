/*
 * Declares the COM contract for a two-dimensional grid of UInt16 values. Clients can fill a block,
 * overwrite a rectangle with a fill value, set or add rows, and set single values. They can also
 * read or change start row, index and reserved counts, ring-buffer settings, axis and scale types,
 * and a not-a-number value. The bulk calls take UInt16 arrays or lists by ref. Unlike the byte and
 * UInt32 grids, single values and the not-a-number value are typed as ValueType.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Forms;

namespace DordeNia
{
    /// <summary>
    /// The GUID fixes this interface's identity for COM clients, and IDispatch lets them call
    /// members by name.
    /// </summary>
    [ComVisible(true), Guid("054D25CD-3BA9-42ed-8A8B-65C8DC6A86D5"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IData2DimArray_unsigned_short
    {
        /// <summary>
        /// Each bool result marked U1 crosses as a single byte.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref UInt16[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref List<UInt16> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref UInt16[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref List<UInt16> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        /// <summary>
        /// Here the fill value is UInt16, even though the single-value calls below use ValueType.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref UInt16[] Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, UInt16 fillValue);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref List<UInt16> Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, UInt16 fillValue);

        /// <summary>
        /// Row setters take start offsets only; no count is passed.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref UInt16[] Values, UInt32 uXOffset, UInt32 uYOffset);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref List<UInt16> Values, UInt32 uXOffset, UInt32 uYOffset);

        /// <summary>
        /// uRowCount is a separate argument from Values, so the signature itself does not link it
        /// to the length of Values.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref UInt16[] Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref List<UInt16> Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref UInt16[] Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref List<UInt16> Values, UInt32 uRowCount);

        void SetDataStartYIndex(UInt32 uStartYIndex);

        UInt32 GetDataStartYIndex();

        void SetEvaluationType(ParameterEvaluation Arg1);

        /// <summary>
        /// Each of the two bool flags is marshaled as one byte.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndexCount(UInt32 Arg1, UInt32 Arg2, UInt32 Arg3, [MarshalAs(UnmanagedType.U1)] bool Arg4, [MarshalAs(UnmanagedType.U1)] bool Arg5);

        void GetIndexCount(ref UInt32 Arg1, ref UInt32 Arg2, ref UInt32 Arg3);

        /// <summary>
        /// The leading UInt32 travels together with two one-byte bool flags.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReservedDataCount(UInt32 Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2, [MarshalAs(UnmanagedType.U1)] bool Arg3);

        UInt32 GetReservedDataCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        /// <summary>
        /// The capacity setter takes a bool alongside the capacity, just as the other grid
        /// interfaces do.
        /// </summary>
        void SetRingbufferCapacity(UInt32 Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        UInt32 GetRingbufferCapacity();

        /// <summary>
        /// ValueType accepts any boxed value type, so the compiler does not check that callers pass
        /// a UInt16 here or in SetValue.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendNewRows(ValueType Arg1, UInt32 Arg2);

        /// <summary>
        /// The position is given by two UInt32 arguments, and the value by a ValueType argument.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetValue(UInt32 Arg1, UInt32 Arg2, ValueType Arg3);

        void SetAxisType(AxisType Arg1);

        AxisType GetAxisType();

        void SetScaleType(ScaleType Arg1);

        ScaleType GetScaleType();

        /// <summary>
        /// The not-a-number value is set and read as ValueType, so a caller has to unbox the result
        /// to the type it expects.
        /// </summary>
        void SetNotANumberValue(ValueType Arg1);

        ValueType GetNotANumberValue();
    }
}
