/*
 * Declares a 3D drawing surface. Renderer3D returns the underlying IRenderer, and SetProjection
 * accepts a projection handle. Each draw call then takes a DrawHint first, followed by geometry as
 * flat float lists or as CSmartPtr_CBaseObject_IBaseObject handles. Most resources, such as
 * styles, palettes, fonts and symbols, are passed as interfaces by ref, which lets an
 * implementation reassign the caller's variables. Later members name their parameters only by
 * position (Arg1, Arg2 and so on), so their roles show only through their types.
 */
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface I3DRenderEngine
    {
        IRenderer Renderer3D();
       /// <summary>
       /// The projection is typed as CSmartPtr_CBaseObject_IBaseObject, not as I3DProjection.
       /// </summary>
       void SetProjection(CSmartPtr_CBaseObject_IBaseObject sp3DProjection);
       /// <summary>
       /// DrawPoints3D and several other draw calls end with a float depth offset.
       /// </summary>
       void DrawPoints3D(DrawHint eDrawHint, ref List<float> vertices, ref IStyleResource pIStyleResource, ref IColorPalette pIColorPalette, float fDepthOffset);
       /// <summary>
       /// Vertex indices are a ushort list, so each index value lies in the range 0 to 65,535.
       /// </summary>
       void DrawLines3D(DrawHint eDrawHint, LineMode eLineMode, ref List<float> vertices, ref IStyleResource pIStyleResource, ref List<ushort> pVertexIndices, ref IColorPalette pIColorPalette, float fDepthOffset);
       /// <summary>
       /// DrawTriangles3D takes no colour palette, unlike the point and line calls.
       /// </summary>
       void DrawTriangles3D(DrawHint eDrawHint, TriangleMode eTriangleMode, ref List<float> vertices, ref IStyleResource pIStyleResource, ref List<ushort> pVertexIndices, float fDepthOffset);
       /// <summary>
       /// Combines geometry, texture data with CImageSettings and float texture coordinates, and a
       /// palette with sbyte colour indices in the range -128 to 127, plus two U1 bools; it takes
       /// no depth offset.
       /// </summary>
       void DrawUserDefinedShape3D(DrawHint eDrawHint, ref CSmartPtr_CBaseObject_IBaseObject sp3DShape, [MarshalAs(UnmanagedType.U1)]bool bForceGLLegacyMode, TriangleMode eTriangleMode, ref List<float> vertices, 
                                   ref List<ushort> vertexIndices, ref CSmartPtr_CBaseObject_IBaseObject TextureData, ref CImageSettings pImageSettings, ref List<float> pTexCoords, 
                                   ref IStyleResource pIStyleResource, ref IColorPalette pIColorPalette, ref List<sbyte> pColorIndices, [MarshalAs(UnmanagedType.U1)]bool bColorInterpolation);
       /// <summary>
       /// Quads take neither an index list nor a palette.
       /// </summary>
       void DrawQuads3D(DrawHint eDrawHint, QuadMode eQuadMode, ref List<float> vertices, ref IStyleResource pIStyleResource, float fDepthOffset);
       /// <summary>
       /// Ellipse and arc take their centre and two axis vectors by value, with separate border and
       /// fill styles; DrawArc3D adds float start and span angles.
       /// </summary>
       void DrawEllipse3D(DrawHint eDrawHint, C3DPoint_float worldCenter, C3DPoint_float worldVectorAxis1, C3DPoint_float worldVectorAxis2, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, BillboardMode eBillboardMode);
       void DrawArc3D(DrawHint eDrawHint, C3DPoint_float worldCenter, C3DPoint_float worldVectorAxis1, C3DPoint_float worldVectorAxis2, float fStartAngle, float fSpanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, BillboardMode eBillboardMode);
       /// <summary>
       /// By type, it takes a DrawHint, a ref point, a symbol resource, two styles, a ref string, a
       /// font and a style, a DefaultPlane, a BillboardMode, a point by value and a palette.
       /// </summary>
       void DrawSymbol3D(DrawHint Arg1, ref C3DPoint_float Arg2, ref ISymbolResource Arg3, ref IStyleResource Arg4, ref IStyleResource Arg5, ref string Arg6, ref IFontResource Arg7, ref IStyleResource Arg8, DefaultPlane Arg9, BillboardMode Arg10, C3DPoint_float Arg11, ref IColorPalette Arg12);
       /// <summary>
       /// Takes parallel lists of strings, float rectangles and 3D points; DrawTextsWithOffsets3D
       /// adds a CPoint_float list, a second style and a RenderTextOrientation.
       /// </summary>
       void DrawTexts3D(DrawHint Arg1, ref List<string> Arg2, ref List<CRect_float> Arg3, ref List<C3DPoint_float> Arg4, ref IFontResource Arg5, ref IStyleResource Arg6, RenderTextAlignment Arg7, [MarshalAs(UnmanagedType.U1)]bool Arg8, [MarshalAs(UnmanagedType.U1)]bool Arg9);
       void DrawTextsWithOffsets3D(DrawHint Arg1, ref List<string> Arg2, ref List<CRect_float> Arg3, ref List<C3DPoint_float> Arg4, ref List<CPoint_float> Arg5, ref IFontResource Arg6, ref IStyleResource Arg7, ref IStyleResource Arg8, RenderTextAlignment Arg9, [MarshalAs(UnmanagedType.U1)]bool Arg10, [MarshalAs(UnmanagedType.U1)]bool Arg11, RenderTextOrientation Arg12);
       /// <summary>
       /// Surface data arrives as CSmartPtr_CBaseObject_IBaseObject handles: five for DrawSurface3D
       /// and DrawSurface3DIndexed, and seven for DrawSlices3D.
       /// </summary>
       void DrawSurface3D(DrawHint Arg1, ref CSmartPtr_CBaseObject_IBaseObject Arg2, ref CSmartPtr_CBaseObject_IBaseObject Arg3, ref CSmartPtr_CBaseObject_IBaseObject Arg4, 
                          ref CSmartPtr_CBaseObject_IBaseObject Arg5, ref CSmartPtr_CBaseObject_IBaseObject Arg6, ref IColorPalette Arg7, ref IStyleResource Arg8, ref IStyleResource Arg9, int Arg10, [MarshalAs(UnmanagedType.U1)]bool Arg11, [MarshalAs(UnmanagedType.U1)]bool Arg12);
       void DrawSlices3D(DrawHint Arg1, ref CSmartPtr_CBaseObject_IBaseObject Arg2, ref CSmartPtr_CBaseObject_IBaseObject Arg3, ref CSmartPtr_CBaseObject_IBaseObject Arg4, 
                         ref CSmartPtr_CBaseObject_IBaseObject Arg5, ref CSmartPtr_CBaseObject_IBaseObject Arg6, ref CSmartPtr_CBaseObject_IBaseObject Arg7, ref CSmartPtr_CBaseObject_IBaseObject Arg8, ref IColorPalette Arg9, ref IStyleResource Arg10, [MarshalAs(UnmanagedType.U1)]bool Arg11);
       /// <summary>
       /// Matches DrawSurface3D except that it has no final bool.
       /// </summary>
       void DrawSurface3DIndexed(DrawHint Arg1, ref CSmartPtr_CBaseObject_IBaseObject Arg2, ref CSmartPtr_CBaseObject_IBaseObject Arg3, ref CSmartPtr_CBaseObject_IBaseObject Arg4, 
                                 ref CSmartPtr_CBaseObject_IBaseObject Arg5, ref CSmartPtr_CBaseObject_IBaseObject Arg6, ref IColorPalette Arg7, ref IStyleResource Arg8, ref IStyleResource Arg9, int Arg10, [MarshalAs(UnmanagedType.U1)]bool Arg11);
       /// <summary>
       /// Takes three data handles, then a palette, a style, a symbol resource and two more styles.
       /// </summary>
       void DrawCurve3D(DrawHint Arg1,  ref CSmartPtr_CBaseObject_IBaseObject Arg2, ref CSmartPtr_CBaseObject_IBaseObject Arg3, ref CSmartPtr_CBaseObject_IBaseObject Arg4, ref IColorPalette Arg5, ref IStyleResource Arg6, ref ISymbolResource Arg7,
                        ref IStyleResource Arg8, ref IStyleResource Arg9);
       /// <summary>
       /// The only member that returns values, through four ref floats and a ref point; the Arg8
       /// handle is passed by value.
       /// </summary>
       void GetSymbolExtent3D(ref float Arg1, ref float Arg2, ref float Arg3, ref float Arg4, ref C3DPoint_float Arg5, ref ISymbolResource Arg6, ref IStyleResource Arg7,
                              CSmartPtr_CBaseObject_IBaseObject Arg8, DefaultPlane Arg9, BillboardMode Arg10, C3DPoint_float Arg11);
    }
}
