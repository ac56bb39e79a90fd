/*
 * Declares the COM contract for a two-dimensional grid of byte values. Clients can fill a block of
 * it, overwrite a rectangle with a fill value, set or add whole rows, and set single values. Other
 * calls read or change a start row index, index and reserved counts, ring-buffer settings, axis
 * and scale types, and a not-a-number value. Each bulk data call has two forms: one for a byte
 * array and one for a List<byte>, both passed by ref.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// The fixed GUID is the identity COM uses for this interface, so changing it makes it a
    /// different interface to existing clients. InterfaceIsIDispatch means clients reach members by
    /// name through late binding.
    /// </summary>
    [ComVisible(true), Guid("694A4054-1630-4fb2-8EFA-3C317811C801"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IData2DimArray_unsigned_char
    {
        /// <summary>
        /// U1 sends the bool result as a single byte instead of the default COM VARIANT_BOOL, so
        /// the caller must read one byte.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref byte[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValues(ref List<byte> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        /// <summary>
        /// Takes exactly the same arguments as Set2DimValues, so a caller can switch between the
        /// two without changing the call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref byte[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Set2DimValuesAndAdjustCount(ref List<byte> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount);

        /// <summary>
        /// Unlike Set2DimValues, this takes a source row length, separate source and destination
        /// offsets on both axes, and a fill value typed as the element type, byte here.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref byte[] Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, byte fillValue);

        [return: MarshalAs(UnmanagedType.U1)]
        bool Overwrite2DimValues(ref List<byte> Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, byte fillValue);

        /// <summary>
        /// Row calls pass offsets but no width, so nothing in the signature limits how many values
        /// Values holds.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref byte[] Values, UInt32 uXOffset, UInt32 uYOffset);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetRowValues(ref List<byte> Values, UInt32 uXOffset, UInt32 uYOffset);

        /// <summary>
        /// The row count travels separately from Values, and the signature does not tie it to the
        /// length of Values.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref byte[] Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendRowValues(ref List<byte> Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref byte[] Values, UInt32 uRowCount);

        [return: MarshalAs(UnmanagedType.U1)]
        bool PrependRowValues(ref List<byte> Values, UInt32 uRowCount);

        void SetDataStartYIndex(UInt32 uStartYIndex);

        UInt32 GetDataStartYIndex();

        void SetEvaluationType(ParameterEvaluation Arg1);

        /// <summary>
        /// Each bool argument carries its own U1 attribute, so it crosses as one byte just like the
        /// bool results.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndexCount(UInt32 Arg1, UInt32 Arg2, UInt32 Arg3, [MarshalAs(UnmanagedType.U1)] bool Arg4, [MarshalAs(UnmanagedType.U1)] bool Arg5);

        /// <summary>
        /// The three ref arguments let the call write three UInt32 values back into the caller's
        /// variables.
        /// </summary>
        void GetIndexCount(ref UInt32 Arg1, ref UInt32 Arg2, ref UInt32 Arg3);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetReservedDataCount(UInt32 Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2, [MarshalAs(UnmanagedType.U1)] bool Arg3);

        UInt32 GetReservedDataCount();

        void SetRingbufferMode([MarshalAs(UnmanagedType.U1)] bool Arg1);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetRingbufferMode();

        void SetRingbufferCapacity(UInt32 Arg1, [MarshalAs(UnmanagedType.U1)] bool Arg2);

        UInt32 GetRingbufferCapacity();

        /// <summary>
        /// AppendNewRows, SetValue and the not-a-number accessors all use byte, the same type as
        /// the grid elements.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendNewRows(byte Arg1, UInt32 Arg2);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetValue(UInt32 Arg1, UInt32 Arg2, byte Arg3);

        void SetAxisType(AxisType Arg1);

        AxisType GetAxisType();

        void SetScaleType(ScaleType Arg1);

        ScaleType GetScaleType();

        void SetNotANumberValue(byte Arg1);

        byte GetNotANumberValue();
    }
}
