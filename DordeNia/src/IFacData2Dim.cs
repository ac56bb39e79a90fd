/*
 * Declares the operations for writing a two-dimensional block of values into a data object, one
 * axis at a time. Each write is overloaded for byte, short, float and double elements, held in an
 * array or in a List. SetData writes a block described by X and Y counts plus signed offsets.
 * SetRow writes at a Y offset, and SetValue writes one cell at unsigned X and Y indices.
 * SetReservedDataCount takes per-axis reserve counts with an element size.
 */
namespace DordeNia
{
    /// <summary>
    /// Every bool result and every by-value bool parameter carries MarshalAs(UnmanagedType.U1), so
    /// across an interop boundary it travels as a single byte; matching signatures elsewhere need
    /// the same attribute to keep that width.
    /// </summary>
    public interface
    IFacData2Dim
    {
        /// <summary>
        /// Values is passed by ref, so the caller must supply an assignable variable rather than an
        /// expression, and the callee can replace the array that variable refers to. The counts are
        /// uint and cannot be negative, while iXOffset and iYOffset are int and can be.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( Fac2DimDataAxis e2DimDataAxis, ref byte[] Values, uint uXCount, uint uYCount, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bAdjustCount, int iXOffset, int iYOffset );
        /// <summary>
        /// The List overloads keep the array overloads' parameter order and change only the
        /// container, so the static type of the variable picks the overload: a List&lt;byte&gt;
        /// variable binds here, a byte[] variable binds to the form above.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<byte> Values, uint uXCount, uint uYCount, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bAdjustCount, int iXOffset, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( Fac2DimDataAxis e2DimDataAxis, ref short[] Values, uint uXCount, uint uYCount, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bAdjustCount, int iXOffset, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<short> Values, uint uXCount, uint uYCount, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bAdjustCount, int iXOffset, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( Fac2DimDataAxis e2DimDataAxis, ref float[] Values, uint uXCount, uint uYCount, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bAdjustCount, int iXOffset, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<float> Values, uint uXCount, uint uYCount, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bAdjustCount, int iXOffset, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( Fac2DimDataAxis e2DimDataAxis, ref double[] Values, uint uXCount, uint uYCount, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bAdjustCount, int iXOffset, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<double> Values, uint uXCount, uint uYCount, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bAdjustCount, int iXOffset, int iYOffset );
        /// <summary>
        /// SetRow takes no X offset and no counts, so a row call is placed by its Y offset alone;
        /// where the row starts in X and how many values it takes are not parameters of the call.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRow( Fac2DimDataAxis e2DimDataAxis, ref byte[] Values, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRow( Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<byte> Values, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRow( Fac2DimDataAxis e2DimDataAxis, ref short[] Values, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRow( Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<short> Values, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRow( Fac2DimDataAxis e2DimDataAxis, ref float[] Values, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRow( Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<float> Values, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRow( Fac2DimDataAxis e2DimDataAxis, ref double[] Values, int iYOffset );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRow( Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<double> Values, int iYOffset );
        /// <summary>
        /// This member has no element-type overloads; the element size arrives as uSizeofDatatype,
        /// and C# sizeof gives 1, 2, 4 and 8 for byte, short, float and double.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetReservedDataCount( Fac2DimDataAxis e2DimDataAxis, uint uReservedXCount, uint uReservedYCount, uint uSizeofDatatype );
        /// <summary>
        /// SetValue takes its element by value rather than by ref, and its indices are uint where
        /// SetData's offsets are int; SetValue(axis, 2, 3, 1.5) binds the double overload, while
        /// 1.5f would bind the float one.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetValue( Fac2DimDataAxis e2DimDataAxis, uint uXIndex, uint uYIndex, byte value );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetValue( Fac2DimDataAxis e2DimDataAxis, uint uXIndex, uint uYIndex, short value );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetValue( Fac2DimDataAxis e2DimDataAxis, uint uXIndex, uint uYIndex, float value );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetValue( Fac2DimDataAxis e2DimDataAxis, uint uXIndex, uint uYIndex, double value );
    }

}
