/*
 * Declares a 3D measurement data block. It holds a count, a flat float list of data, a world
 * offset and scale factor as C3DPoint_float, a dot size, a back-to-front flag, per-scale clip
 * planes and a list of connected point counts. GetChangeCounter has no matching setter.
 */
using System.Collections.Generic;
using System.Runtime.InteropServices;
namespace DordeNia
{
    public interface I3DMeasDataInfo
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        void SetCount(uint uCount);
        uint GetCount();
        void SetData(List<float> pData);
        List<float> GetData();
        void SetWorldOffset(C3DPoint_float worldOffset);
        C3DPoint_float GetWorldOffset();
        void SetWorldScaleFactor(C3DPoint_float worldScaleFactor);
        C3DPoint_float GetWorldScaleFactor();
        void SetDotSize(uint uDotSize);
        uint GetDotSize();
        void SetBackToFront([MarshalAs(UnmanagedType.U1)] bool bBackToFront);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetBackToFront();
        /// <summary>
        /// Clip planes are addressed by scale index, and each has a ClipOrBlock mode and a value
        /// for its min and max side; GetClipPlanes returns all four through ref arguments.
        /// </summary>
        void SetClipPlanes(uint uScaleIndex, ClipOrBlock eMinClip, double dMinVal, ClipOrBlock eMaxClip, double dMaxVal);
        void GetClipPlanes(uint uScaleIndex, ref ClipOrBlock eMinClip, ref double dMinVal, ref ClipOrBlock eMaxClip, ref double dMaxVal);
        /// <summary>
        /// Both directions use a ref list, so the getter can fill or replace the caller's list.
        /// </summary>
        void SetConnectedPointCounts(ref List<int> vConnectedPointCounts);
        void GetConnectedPointCounts(ref List<int> vConnectedPointCounts);
        uint GetChangeCounter();
    }
}
