/*
 * Declares paired setters and getters for a grid of data. It covers X and Y counts with a pad byte
 * count, a raw byte buffer, its data type, optional linear coefficients, world offset and scale,
 * colour interpolation, dot size and clip planes. Bools crossing into native code are marshalled
 * as one byte.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface I2DMeasDataInfo
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        void SetCount(uint uXCount, uint uYCount, uint uPadByteCount);
        /// <summary>
        /// All three counts come back through ref parameters, so callers must pass initialised
        /// variables; the pad count is also readable alone via GetPadByteCount.
        /// </summary>
        void GetCount(ref uint uXCount, ref uint uYCount, ref uint uPadByteCount);
        uint GetPadByteCount();
        void SetDataType(DataType eDataType);
        DataType GetDataType();
        void SetData(CMemoryPointer_unsigned_char pData);
        CMemoryPointer_unsigned_char GetData();
        void SetDataContext(DataContext eDataContext);
        DataContext GetDataContext();
        void SetLinearConversion([MarshalAs(UnmanagedType.U1)] bool bHasLinearConversion);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetLinearConversion();
        void SetLinearCoeffs(float fSlope, float fOffset);
        /// <summary>
        /// Slope and offset come back through ref parameters rather than as a return value.
        /// </summary>
        void GetLinearCoeffs(ref float fSlope, ref float fOffset);
        void SetWorldOffset(C3DPoint_float worldOffset);
        C3DPoint_float GetWorldOffset();
        void SetWorldScaleFactor(C3DPoint_float worldScaleFactor);
        C3DPoint_float GetWorldScaleFactor();
        void SetColorInterpolation([MarshalAs(UnmanagedType.U1)] bool bColorInterpolation);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetColorInterpolation();
        void SetDotSize(uint uDotSize);
        uint GetDotSize();
        /// <summary>
        /// Clip planes are set per scale index, and each bound has its own enable flag, so a
        /// minimum can be set without a maximum.
        /// </summary>
        void SetClipPlanes(uint uScaleIndex, [MarshalAs(UnmanagedType.U1)] bool bMin, double dMinVal, [MarshalAs(UnmanagedType.U1)] bool bMax, double dMaxVal);
        void GetClipPlanes(uint uScaleIndex, ref bool bMin, ref double dMinVal, ref bool bMax, ref double dMaxVal);
        uint GetChangeCounter();
    }
}
