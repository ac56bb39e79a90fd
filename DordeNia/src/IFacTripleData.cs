using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Every member returns a one-byte bool so the flag crosses the native boundary as a single
    /// byte, and each overload names the target axes with a FacTripleDataAxes value.
    /// </summary>
    public interface IFacTripleData 
    {
        // Data access by doubles
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(FacTripleDataAxes eTripleDataAxes, double dX, double dY, double dZ);
        // Data access by arrays or container of any interleaved types starting at index uOffset (resize if necessary)
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(FacTripleDataAxes eTripleDataAxes, ref short[] Values, uint uOffset);
        // Data access by arrays or container of any interleaved types starting at index uOffset (resize if necessary)
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(FacTripleDataAxes eTripleDataAxes, ref List<short> Values, uint uOffset);
        // Data access by arrays or container of any interleaved types starting at index uOffset (resize if necessary)
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(FacTripleDataAxes eTripleDataAxes, ref float[] Values, uint uOffset);
        // Data access by arrays or container of any interleaved types starting at index uOffset (resize if necessary)
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(FacTripleDataAxes eTripleDataAxes, ref List<float> Values, uint uOffset);
        // Data access by arrays or container of any interleaved types starting at index uOffset (resize if necessary)
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(FacTripleDataAxes eTripleDataAxes, ref double[] Values, uint uOffset);
        // Data access by arrays or container of any interleaved types starting at index uOffset (resize if necessary)
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetData(FacTripleDataAxes eTripleDataAxes, ref List<double> Values, uint uOffset);

        // Data appending by arrays or container of any interleaved types
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendData(FacTripleDataAxes eTripleDataAxes, ref short[] Values);
        // Data appending by arrays or container of any interleaved types
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendData(FacTripleDataAxes eTripleDataAxes, ref List<short> Values);
        // Data appending by arrays or container of any interleaved types
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendData(FacTripleDataAxes eTripleDataAxes, ref float[] Values);
        // Data appending by arrays or container of any interleaved types
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendData(FacTripleDataAxes eTripleDataAxes, ref List<float> Values);
        // Data appending by arrays or container of any interleaved types
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendData(FacTripleDataAxes eTripleDataAxes, ref double[] Values);
        // Data appending by arrays or container of any interleaved types
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendData(FacTripleDataAxes eTripleDataAxes, ref List<double> Values);
        // Data appending by types short float double
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendTriple(FacTripleDataAxes eTripleDataAxes, short value0, short value1, short value2);
        // Data appending by types short float double
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendTriple(FacTripleDataAxes eTripleDataAxes, float value0, float value1, float value2);
        // Data appending by types short float double
        [return: MarshalAs(UnmanagedType.U1)]
        bool AppendTriple(FacTripleDataAxes eTripleDataAxes, double value0, double value1, double value2);
        // Data replacing  by types short float double
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTriple(FacTripleDataAxes eTripleDataAxes, uint uIndex, short value0, short value1, short value2);
        // Data replacing  by types short float double
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTriple(FacTripleDataAxes eTripleDataAxes, uint uIndex, float value0, float value1, float value2);
        // Data replacing  by types short float double
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTriple(FacTripleDataAxes eTripleDataAxes, uint uIndex, double value0, double value1, double value2);
    }

}
