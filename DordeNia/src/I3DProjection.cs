/*
 * Declares read-only queries on a 3D projection: projection matrices, billboard fixpoint offsets,
 * camera direction, viewport, world pixel resolution, z depth and pixel position. Most of these
 * return a U1 bool and write their actual values through ref arguments. The only members that
 * return a value directly are the float resolution, the depth and a uint change counter.
 */
using System.Collections.Generic;
using System.Runtime.InteropServices;
namespace DordeNia
{
    public interface I3DProjection
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        /// <summary>
        /// The matrix comes back in the caller's ref float list, and the bool is a separate
        /// one-byte result.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool GetProjectionMatrix(ref List<float> ProjectionMatrix);
        [return : MarshalAs (UnmanagedType.U1)] bool GetProjectionMatrixBillboard(BillboardMode eBillboardMode, ref List<float> ProjectionMatrix);
        /// <summary>
        /// Takes a BillboardMode and returns both the fixpoint and its offset through ref
        /// C3DPoint_float arguments.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool GetBillboardFixpointOffset(BillboardMode eBillboardMode, ref C3DPoint_float worldFixpoint, ref C3DPoint_float worldFixpointOffset);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetCameraDirectionVector(ref C3DPoint_float CameraDirection);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetCameraDirectionNormalized(ref C3DPoint_float CameraDirection);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetProjectionViewport(ref CRect_int Viewport);
        float GetPixelResolutionWorld();
        uint Get3DProjectionChangeCounter();
        float GetZDepthFromWorld(ref C3DPoint_float worldRefPoint);
        /// <summary>
        /// The world point goes in by value and the pixel position comes back through the ref
        /// CPoint_float.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPixelPositionFromWorld(C3DPoint_float world, ref CPoint_float pos);
    }
}
