/*
 * Declares a predefined 3D shape object with base, context-group and display handles. The shape is
 * selected by the GeometricalShape enum and is placed with a position, a rotation and three
 * extents. A flag marks whether the values are in world coordinates. Fill and line styles and
 * texture data are handled as string ids, alongside a flag that forces GL legacy mode.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface I3DShapeGeometrical
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
        void SetGeometricalShape( GeometricalShape eGeometricalShape);
        GeometricalShape GetGeometricalShape();
        void SetValuesInWorldCoordinates([MarshalAs(UnmanagedType.U1)] bool bWorldCoordinates);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetValuesInWorldCoordinates();
        /// <summary>
        /// The position goes in by ref but comes back by value.
        /// </summary>
        void SetPosition(ref C3DPoint_float position);
        C3DPoint_float GetPosition();
        /// <summary>
        /// Rotation can be given as an angle with a C3DPoint_float, or through SetRotationByAngles
        /// as theta and phi; each form has its own getter that writes through ref.
        /// </summary>
        void SetRotation(float fAngle, ref C3DPoint_float rotation);
        void GetRotation(ref float fAngle, ref C3DPoint_float rotation);
        void SetRotationByAngles(float fAngleTheta, float fAnglePhi);
        void GetRotationByAngles(ref float fAngleTheta, ref float fAnglePhi);
        /// <summary>
        /// Takes three extents; GetExtents returns them by ref in the same A, B, C order.
        /// </summary>
        void SetExtents(float fA, float fB, float fC);
        void GetExtents(ref float fA, ref float fB, ref float fC);
        [return : MarshalAs (UnmanagedType.U1)] bool SetShapeFillStyle(string pStyleId);
        string GetShapeFillStyle();
        [return : MarshalAs (UnmanagedType.U1)] bool SetShapeLineStyle(string pStyleId);
        string GetShapeLineStyle();
        /// <summary>
        /// Texture data is passed as a string, like the style ids.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetTextureData(string pImageData);
        string GetTextureData();
        void SetForceGLLegacyMode([MarshalAs(UnmanagedType.U1)] bool bForceGLLegacyMode);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetForceGLLegacyMode();
    }
}
