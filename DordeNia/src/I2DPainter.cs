/*
 * Declares a drawing surface contract that covers primitives, text and symbol measurement, images,
 * clip regions, saved state, transforms and capability queries. Geometry arrives as float lists,
 * rects and points, and every style, font and symbol resource is passed by ref. Measurement
 * methods return nothing and deliver their results by assigning ref arguments. Every bool, whether
 * parameter or return, is marshalled as one byte.
 */
using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Every resource argument is a ref to an interface, so an implementation can replace the
    /// caller's reference as well as read it.
    /// </summary>
    public interface I2DPainter
    {
        //Basic drawing primitives
        void DrawPolyline(ref List<float> vertices, ref IStyleResource pIStyleResource, LineJoinStyle eJoinStyle);
        void DrawLine(ref CLine_float line, ref IStyleResource pIStyleResource);
        void DrawLines(ref List<float> vertices, ref IStyleResource pIStyleResource);
        void DrawPoint(ref CPoint_float point, ref IStyleResource pIStyleResource);
        void DrawPoints(ref List<float> vertices, ref IStyleResource pIStyleResource);
        /// <summary>
        /// DrawRect and DrawRectInside share one signature, so only the method chosen differs
        /// between them.
        /// </summary>
        void DrawRect(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle);
        void DrawRectInside(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle);
        /// <summary>
        /// Takes an outer and an inner rectangle, with separate border styles for each and one fill
        /// style.
        /// </summary>
        void DrawRectInverted(ref CRect_float rOuterRect, ref CRect_float rInnerRect, ref IStyleResource pIOuterBorderStyle, ref IStyleResource pIInnerBorderStyle, ref IStyleResource pIFillStyle);
        void DrawEllipse(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle);
        /// <summary>
        /// Besides the input rect, pAdjustedRect is passed by ref so the implementation can write a
        /// second rectangle back to the caller.
        /// </summary>
        void DrawArc(ref CRect_float rect, float startAngle, float spanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref CRect_float pAdjustedRect);
        void DrawArcSegment(ref CRect_float innerRect, ref CRect_float outerRect, float startAngle, float spanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle);
        void DrawPolygon(ref List<float> vertices, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, PolygonMode ePolygonMode);
        /// <summary>
        /// The wrap and clip flags are each marshalled as one byte.
        /// </summary>
        void DrawText(ref string text, ref CRect_float rect, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip);
        void DrawTexts(ref List<string> texts, ref List<CRect_float> rects, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip);
        void DrawTextWithOffsets(ref string text, ref CRect_float rect, ref CPoint_float offset, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip, RenderTextOrientation eTextOrientation);
        /// <summary>
        /// This overload adds a second style resource after the main one; otherwise it matches the
        /// overload above.
        /// </summary>
        void DrawTextWithOffsets(ref string text, ref CRect_float rect, ref CPoint_float offset, ref IFontResource pIFontResource, ref IStyleResource pIMainStyleResource, ref IStyleResource pIBackStyleResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip, RenderTextOrientation eTextOrientation);
        /// <summary>
        /// Batch form: texts, rects and offsets arrive as separate lists that are matched by
        /// position.
        /// </summary>
        void DrawTextsWithOffsets(ref List<string> texts, ref List<CRect_float> rects, ref List<CPoint_float> offsets, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip, RenderTextOrientation eTextOrientation);
        void DrawTextsWithOffsets(ref List<string> texts, ref List<CRect_float> rects, ref List<CPoint_float> offsets, ref IFontResource pIFontResource, ref IStyleResource pIMainStyleResource, ref IStyleResource pIBackStyleResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip, RenderTextOrientation eTextOrientation);
        /// <summary>
        /// Three corners fix a parallelogram, because the fourth equals TopRight + BottomLeft −
        /// TopLeft.
        /// </summary>
        void DrawTextInParallelogram(ref string text, ref CPoint_float TopLeft, ref CPoint_float TopRight, ref CPoint_float BottomLeft, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource);
        /// <summary>
        /// The result is assigned to size through ref, so the caller supplies the variable to fill.
        /// </summary>
        void GetTextExtent(ref CSize_float size, ref string text, ref IFontResource pIFontResource);
        void GetTextExtents(ref List<CSize_float> sizes, ref List<string> texts, ref IFontResource pIFontResource);
        /// <summary>
        /// Like GetTextExtent, it also returns left and right offsets through two more ref floats.
        /// </summary>
        void GetTextFullExtent(ref CSize_float size, ref string text, ref IFontResource pIFontResource, ref float fLeftOffset, ref float fRightOffset);
        void GetTextFullExtents(ref List<CSize_float> sizes, ref List<string> texts, ref IFontResource pIFontResource, ref List<float> leftOffsets, ref List<float> rightOffsets);
        void DrawSymbol(ref CPoint_float point, ref ISymbolResource pISymbolResource, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref string Token, ref IFontResource pIFontResource, ref IStyleResource pITokenStyle, double dAngle);
        void DrawSymbols(ref List<float> vertices, ref ISymbolResource pISymbolResource, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref string Token, ref IFontResource pIFontResource, ref IStyleResource pITokenStyle, double dAngle);
        /// <summary>
        /// The four bounds come back through ref floats, and the angle enters as a double, matching
        /// DrawSymbol.
        /// </summary>
        void GetSymbolExtent(ref float dLeft, ref float dRight, ref float dTop, ref float dBottom, ref ISymbolResource pISymbolResource, ref IStyleResource pILineStyleResource, double dAngle);
        //Utilities
        void GetBoundingRect(ref CRect_float boundingRect, ref string text, ref CRect_float rect, ref IFontResource pIFontResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip);
        void GetBoundingRects(ref List<CRect_float> boundingRects, ref List<string> texts, ref List<CRect_float> rects, ref IFontResource pIFontResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip);
        /// <summary>
        /// The image arrives as a raw memory pointer plus width, height and a source format; the
        /// bPremultiplied flag tells the implementation how the colour data is encoded.
        /// </summary>
        void DrawImage(ref CRect_float destRect, ref CImageSettings destSettings, [MarshalAs(UnmanagedType.U1)] bool bPremultiplied, ImageSourceFormat eImageSourceFormat, int iWidth, int iHeight, CMemoryPointer_char pData);
        //Clip region related methods
        void SetClipRect(ref CRect_float rect, ClippingOperation eClippingOperation);
        /// <summary>
        /// Takes one rect plus a list of rects, and unlike SetClipRect takes no ClippingOperation.
        /// </summary>
        void SetClipInversRectZones(ref CRect_float rect, ref List<CRect_float> rects);
        void SetClipEllipse(ref CRect_float ellipserect, ClippingOperation eClippingOperation);
        /// <summary>
        /// Clip regions and inverse rect zones each have their own clear method, so clearing one
        /// leaves the other set.
        /// </summary>
        void ClearClipRegion();
        void ClearClipInversRectZones();
        //state management
        [return: MarshalAs(UnmanagedType.U1)]
        bool SaveState();
        [return: MarshalAs(UnmanagedType.U1)]
        bool RestoreState();
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetTransform(ref List<float> vMatrix);
        [return: MarshalAs(UnmanagedType.U1)]
        bool ResetTransform();
        /// <summary>
        /// Copies from another IChartDisplaySurface, with separate source and destination rects.
        /// </summary>
        void Blit(ref CRect_float destinationRect, ref IChartDisplaySurface pIChartDisplaySurface, ref CRect_float sourceRect);
        /// <summary>
        /// Both limits are assigned through ref ints.
        /// </summary>
        void GetMaxImageDataSize(ref int iMaxWidth, ref int iMaxHeight);
        /// <summary>
        /// The capability queries below take no arguments and each return a one-byte bool, so
        /// callers can check them before choosing an image or export path.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool CanHandleIndexedImageData();
        [return: MarshalAs(UnmanagedType.U1)]
        bool CanHandleFloatIndexedImageData();
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsVectorGraphic();
        [return: MarshalAs(UnmanagedType.U1)]
        bool CanBitmapExport();
    }
}
