/*
 * Declares a 3D shape built from caller-supplied data. It shares position, rotation,
 * world-coordinate, style, texture and GL-legacy members with the geometrical shape. It also takes
 * vertices, shape, edge and colour indices, texture coordinates, primitive kinds for faces and
 * edges, and a colour palette with an interpolation flag. List setters take their list by ref and
 * return a U1 bool, while the list getters are void and fill the caller's ref list.
 */
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface I3DShapeUserDefined
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
        /// <summary>
        /// The ShapePrimitive and EdgePrimitive settings are separate, one paired with shape
        /// indices and the other with edge indices.
        /// </summary>
        void SetShapePrimitive(ShapePrimitive ePrimitive);
        ShapePrimitive GetShapePrimitive();
        void SetEdgePrimitive(EdgePrimitive ePrimitive);
        EdgePrimitive GetEdgePrimitive();
        void SetValuesInWorldCoordinates([MarshalAs(UnmanagedType.U1)] bool bWorldCoordinates);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetValuesInWorldCoordinates();
        void SetPosition(ref C3DPoint_float position);
        C3DPoint_float GetPosition();
        void SetRotation(float fAngle, ref C3DPoint_float rotation);
        void GetRotation(ref float fAngle, ref C3DPoint_float rotation);
        void SetRotationByAngles(float fAngleTheta, float fAnglePhi);
        void GetRotationByAngles(ref float fAngleTheta, ref float fAnglePhi);
        /// <summary>
        /// The palette is set by id, and SetColorInterpolation is a separate one-byte flag.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetColorPalette(string pColorPaletteId);
        string GetColorPalette();
        void SetColorInterpolation([MarshalAs(UnmanagedType.U1)] bool bUseColorInterpolation);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetColorInterpolation();
        [return : MarshalAs (UnmanagedType.U1)] bool SetShapeFillStyle(string pStyleId);
        string GetShapeFillStyle();
        [return : MarshalAs (UnmanagedType.U1)] bool SetShapeLineStyle(string pStyleId);
        string GetShapeLineStyle();
        /// <summary>
        /// Vertices are a flat float list; GetVertices writes into the ref list passed by the
        /// caller rather than returning one.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetVertices(ref List<float> vertices);
        void GetVertices(ref List<float> vertices);
        /// <summary>
        /// Shape indices are ushort, so each value lies in the range 0 to 65,535.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetShapeIndices(ref List<ushort> Indices);
        void GetShapeIndices(ref List<ushort> Indices);
        /// <summary>
        /// Colour indices are sbyte, so each value lies between -128 and 127.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetColorIndices(ref List<sbyte> colorIndices);
        void GetColorIndices(ref List<sbyte> colorIndices);
        /// <summary>
        /// Edge indices use the same ushort range as shape indices.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetEdgeIndices(ref List<ushort> edgeIndices);
        void GetEdgeIndices(ref List<ushort> edgeIndices);
        [return : MarshalAs (UnmanagedType.U1)] bool SetTextureData(string pImageData);
        string GetTextureData();
        /// <summary>
        /// Texture coordinates are a flat float list, set separately from the texture data id.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetTextureCoordinates(ref List<float> texCoords);
        void GetTextureCoordinates(ref List<float> texCoords);
        void SetForceGLLegacyMode([MarshalAs(UnmanagedType.U1)] bool bForceGLLegacyMode);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetForceGLLegacyMode();
    }
}
