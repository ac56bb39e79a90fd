/*
 * Declares paired setters and getters for a data description. It holds a count, start and delta
 * values, a float list, index data, mesh options and a change counter. Each bool parameter or
 * return carries MarshalAs(UnmanagedType.U1), so it crosses the interop boundary as a single byte
 * rather than the default four-byte form.
 */
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface I1DMeasDataInfo
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        /// <summary>
        /// Count is unsigned, so a negative count cannot be passed.
        /// </summary>
        void SetCount(uint uCount);
        uint GetCount();
        void SetEquidistant([MarshalAs(UnmanagedType.U1)] bool   bEquidistant);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetEquidistant();
        /// <summary>
        /// Unlike the void setters around them, SetStart and SetDelta return a one-byte bool that
        /// the caller can test.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetStart(float fStart);
        float GetStart();
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetDelta(float fDelta);
        float GetDelta();
        void SetData(List<float> pData);
        List<float> GetData();
        void SetIndexData(CMemoryPointer_unsigned_int pIndexData);
        CMemoryPointer_unsigned_int GetIndexData();
        void SetBackToFront([MarshalAs(UnmanagedType.U1)] bool bBackToFront);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetBackToFront();
        void SetAxisType(AxisType eAxisType);
        AxisType GetAxisType();
        void SetDrawMesh([MarshalAs(UnmanagedType.U1)] bool bDrawMesh);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetDrawMesh();
        /// <summary>
        /// The style is passed by ref, so an implementation may reassign the caller's variable, not
        /// only read it.
        /// </summary>
        void SetMeshLineStyle(ref IStyleResource pIStyleResource);
        IStyleResource GetMeshLineStyle();
        void SetUseSeparateMeshData([MarshalAs(UnmanagedType.U1)] bool bUseSeparateMeshData);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetUseSeparateMeshData();
        void SetMeshLineSkip(uint uLinesToSkip);
        uint GetMeshLineSkip();
        void SetMeshData(List<float> pMeshData);
        List<float> GetMeshData();
        /// <summary>
        /// The counter is read-only here; no setter exists for it in this interface.
        /// </summary>
        uint GetChangeCounter();
    }
}
