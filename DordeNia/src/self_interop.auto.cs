/*
 * Declares contracts, as signatures only, for a 2D drawing engine and for a family of 3D chart
 * objects: an axis label, an input-mapping supplier, coordinate systems, a curve, a diagram area,
 * a cartesian grid, and hot-spot lines, objects and planes. Each 3D interface begins with one or
 * more accessors returning CSmartPtr_ wrappers for facets such as base object, context group or
 * display object. Styles, data, grids, palettes and symbols are referred to by string id rather
 * than by object. Many getters write into ref parameters instead of returning a value, and every
 * bool crossing an interface is marked for one-byte marshalling.
 */
using System;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Media.Media3D;
using System.Runtime.InteropServices;
using System.Collections.Generic;
using System.Windows.Threading;

namespace DordeNia
{
    /// <summary>
    /// Drawing contract for a 2D surface. Geometry, style, font and symbol arguments are passed by
    /// ref, so an implementer receives the caller's variable itself and may reassign it, not just
    /// read it. Vertex input is always a flat List&lt;float&gt;, with no point type in the
    /// signature.
    /// </summary>
    public interface I2DRenderEngine
    {
        IRenderer Renderer();

        /// <summary>
        /// The only draw call that takes a LineJoinStyle. DrawLines and DrawPoints take the same
        /// vertex list and a single style, but no join choice.
        /// </summary>
        void DrawPolyline(ref List<float> vertices, ref IStyleResource pIStyleResource, LineJoinStyle eJoinStyle);

        void DrawLines(ref List<float> vertices, ref IStyleResource pIStyleResource);

        void DrawPoints(ref List<float> vertices, ref IStyleResource pIStyleResource);

        void DrawRect(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle);

        /// <summary>
        /// Differs from the overload above only by an explicit Int32 pen width, while the rectangle
        /// itself is in float.
        /// </summary>
        void DrawRect(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, Int32 iPenWidth);

        void DrawEllipse(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle);

        /// <summary>
        /// Besides the input rect, pAdjustedRect is a second CRect_float passed by ref after the
        /// styles, so the implementation can hand a rectangle back to the caller. The signature
        /// does not fix the unit of startAngle or spanAngle.
        /// </summary>
        void DrawArc(ref CRect_float rect, float startAngle, float spanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref CRect_float pAdjustedRect);

        /// <summary>
        /// Takes two rectangles, inner and outer, with the same angle pair as DrawArc, but has no
        /// adjusted-rectangle output.
        /// </summary>
        void DrawArcSegment(ref CRect_float innerRect, ref CRect_float outerRect, float startAngle, float spanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle);

        void DrawPolygon(ref List<float> vertices, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, PolygonMode ePolygonMode);

        /// <summary>
        /// Draws one symbol at one point, with an optional text token that has its own font and
        /// style. Double here and double in DrawSymbols are the same System.Double type.
        /// </summary>
        void DrawSymbol(ref CPoint_float point, ref ISymbolResource pISymbolResource, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle,
            ref String Token, ref IFontResource pIFontResource, ref IStyleResource pITokenStyle, Double dAngle);

        /// <summary>
        /// Same parameter set as DrawSymbol except that the single point is replaced by a vertex
        /// list, so one symbol, token and angle apply to every vertex.
        /// </summary>
        void DrawSymbols(ref List<float> vertices, ref ISymbolResource pISymbolResource, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle,
            ref String Token, ref IFontResource pIFontResource, ref IStyleResource pITokenStyle, double dAngle);

        /// <summary>
        /// The four edges come back through float refs. Only the line style and angle are passed,
        /// not a fill style or token.
        /// </summary>
        void GetSymbolExtent(ref float dLeft, ref float dRight, ref float dTop, ref float dBottom, ref ISymbolResource pISymbolResource,
            ref IStyleResource pILineStyleResource, Double dAngle);

        /// <summary>
        /// The MarshalAs(UnmanagedType.U1) attributes make these bools cross a native boundary as
        /// one byte, rather than the four-byte Win32 BOOL used by default bool marshalling. The
        /// same attribute recurs on bool parameters and returns throughout the file.
        /// </summary>
        void DrawTexts(ref List<string> texts, ref List<CRect_float> rects, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource,
            RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip);

        /// <summary>
        /// Extends DrawTexts with a per-text offsets list, a second back style next to the main
        /// style, and an orientation.
        /// </summary>
        void DrawTextsWithOffsets(ref List<string> texts, ref List<CRect_float> rects, ref List<CPoint_float> offsets, ref IFontResource pIFontResource,
            ref IStyleResource pIMainStyleResource, ref IStyleResource pIBackStyleResource, RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip, RenderTextOrientation eTextOrientation);

        /// <summary>
        /// Only three corners are passed, because a parallelogram's fourth corner follows from the
        /// others as TopRight + BottomLeft − TopLeft. For example, TopLeft (0,0), TopRight (10,0)
        /// and BottomLeft (2,5) give a fourth corner of (12,5).
        /// </summary>
        void DrawTextInParallelogram(ref string text, ref CPoint_float TopLeft, ref CPoint_float TopRight, ref CPoint_float BottomLeft,
            ref IFontResource pIFontResource, ref IStyleResource pIStyleResource);

        /// <summary>
        /// The output list sizes comes first and is passed by ref, so the implementation may fill
        /// it or replace it outright.
        /// </summary>
        void GetTextExtents(ref List<CSize_float> sizes, ref List<string> texts, ref IFontResource pIFontResource);

        /// <summary>
        /// Adds leftOffsets and rightOffsets output lists next to sizes, with the same texts and
        /// font as GetTextExtents.
        /// </summary>
        void GetTextFullExtents(ref List<CSize_float> sizes, ref List<string> texts, ref IFontResource pIFontResource,
            ref List<float> leftOffsets, ref List<float> rightOffsets);

        /// <summary>
        /// Takes the same alignment, wrap and clip arguments as DrawTexts, with the output
        /// boundingRects list placed in front.
        /// </summary>
        void GetBoundingRects(ref List<CRect_float> boundingRects, ref List<string> texts, ref List<CRect_float> rects, ref IFontResource pIFontResource,
            RenderTextAlignment eTextAlignment, [MarshalAs(UnmanagedType.U1)] bool bWrap, [MarshalAs(UnmanagedType.U1)] bool bClip);

        /// <summary>
        /// Pixel data arrives as a CMemoryPointer_char together with its width, height and
        /// ImageSourceFormat. bPremultiplied is a separate one-byte flag.
        /// </summary>
        void DrawImage(ref CRect_float destRect, ref CImageSettings destSettings, [MarshalAs(UnmanagedType.U1)] bool bPremultiplied,
            ImageSourceFormat eImageSourceFormat, Int32 iWidth, Int32 iHeight, CMemoryPointer_char pData);

        /// <summary>
        /// Each clip setter takes a ClippingOperation that states how the new shape combines with
        /// the current clip.
        /// </summary>
        void SetClipRect(ref CRect_float rect, ClippingOperation eClippingOperation);

        /// <summary>
        /// Takes one outer rectangle plus a list of rectangles, unlike the single-shape SetClipRect
        /// and SetClipEllipse.
        /// </summary>
        void SetClipInversRectZones(ref CRect_float rect, ref List<CRect_float> rects, ClippingOperation eClippingOperation);

        void SetClipEllipse(ref CRect_float ellipserect, ClippingOperation eClippingOperation);

        /// <summary>
        /// SaveState and RestoreState are declared as a pair without arguments, and each returns a
        /// one-byte bool.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SaveState();

        [return: MarshalAs(UnmanagedType.U1)] bool RestoreState();

        /// <summary>
        /// The matrix is a flat List&lt;float&gt; passed by ref. Its element count and order are
        /// not fixed by the signature.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SetTransform(ref List<float> vMatrix);

        [return: MarshalAs(UnmanagedType.U1)] bool ResetTransform();

        /// <summary>
        /// Copies from another IChartDisplaySurface, with a separate source and destination
        /// rectangle.
        /// </summary>
        void Blit(ref CRect_float destinationRect, ref IChartDisplaySurface pIChartDisplaySurface, ref CRect_float sourceRect);

        /// <summary>
        /// The two limits come back through int refs rather than a return value.
        /// </summary>
        void GetMaxImageDataSize(ref int iMaxWidth, ref int iMaxHeight);

        /// <summary>
        /// Argument-free capability queries, each returning a one-byte bool.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]  bool CanHandleIndexedImageData();

        [return: MarshalAs(UnmanagedType.U1)]  bool CanHandleFloatIndexedImageData();

        [return: MarshalAs(UnmanagedType.U1)] bool IsVectorGraphic();

        [return: MarshalAs(UnmanagedType.U1)] bool CanBitmapExport();
    }

    /// <summary>
    /// Exposes only accessors, four CSmartPtr_ facets, and has no setters of its own.
    /// </summary>
    public interface I3DAxisLabel
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

        CSmartPtr_CAxisLabel_IAxisLabel AxisLabel();
    
    }

    /// <summary>
    /// Maps input channels to Move3DAction values. There are seven Set/Get pairs: left and right
    /// mouse button, wheel, touch pinch, keyboard cursor, cursor with scroll lock, and page
    /// up/down.
    /// </summary>
    public interface I3DChartDisplaySupplier
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier ChartDisplaySupplier();

        void SetMouseLeftBtn3DAction(Move3DAction eMove3DAction);

        Move3DAction GetMouseLeftBtn3DAction();

        void SetMouseRightBtn3DAction(Move3DAction eMove3DAction);

        Move3DAction GetMouseRightBtn3DAction();

        void SetMouseWheel3DAction(Move3DAction eMove3DAction);

        Move3DAction GetMouseWheel3DAction();

        void SetTouchPinch3DAction(Move3DAction eMove3DAction);

        Move3DAction GetTouchPinch3DAction();

        void SetKeyboardCursor3DAction(Move3DAction eMove3DAction);

        Move3DAction GetKeyboardCursor3DAction();

        void SetKeyboardCursorScrollLock3DAction(Move3DAction eMove3DAction);

        Move3DAction GetKeyboardCursorScrollLock3DAction();

        void SetKeyboardPgUpDown3DAction(Move3DAction eMove3DAction);

        Move3DAction GetKeyboardPgUpDown3DAction();

        /// <summary>
        /// Takes one ModifierKey per axis, X, Y and Z. The getter returns all three through refs.
        /// </summary>
        void SetKeyboardModifier3DSelectedAxis(ModifierKey eModifierXAxis, ModifierKey eModifierYAxis, ModifierKey eModifierZAxis);

        void GetKeyboardModifier3DSelectedAxis(ref ModifierKey eModifierXAxis, ref ModifierKey eModifierYAxis, ref ModifierKey eModifierZAxis);

        /// <summary>
        /// The setter returns a one-byte bool, while the matching getter is void and fills three
        /// refs.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SetSelectedAxis(AxesFor3DAction eRotationsAxis, AxesFor3DAction ePanAxes, AxesFor3DAction eZoomAxes);

        void GetSelectedAxis(ref AxesFor3DAction eRotationsAxis, ref AxesFor3DAction ePanAxes, ref AxesFor3DAction eZoomAxes);

        /// <summary>
        /// The zoom centre object is identified by a string id.
        /// </summary>
        void SetZoomCenterObject(string pId);

        string GetZoomCenterObject();

        void SetFlyIntoZoom([MarshalAs(UnmanagedType.U1)] bool bFlyIntoZoom);

        [return: MarshalAs(UnmanagedType.U1)] bool GetFlyIntoZoom();

        /// <summary>
        /// The rotation, pan and zoom symbol lists are each passed by ref in both the setter and
        /// the getter.
        /// </summary>
        void SetRotation3DSymbols(ref List<string> vRotationSymbols);

        void GetRotation3DSymbols(ref List<string> vRotationSymbols);

        void SetPan3DSymbols(ref List<string> vPanSymbols);

        void GetPan3DSymbols(ref List<string> vPanSymbols);

        void SetZoom3DSymbols(ref List<string> vZoomSymbols);

        void GetZoom3DSymbols(ref List<string> vZoomSymbols);
   }

    /// <summary>
    /// Converts between scale values, world coordinates and 2D positions, and binds the system to a
    /// diagram area and to scales by string id. Nearly all conversions return a one-byte bool and
    /// write their result through a ref parameter.
    /// </summary>
    public interface I3DCoordinateSystem
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CCoordinateSystem_ICoordinateSystem CoordinateSystem();

        [return: MarshalAs(UnmanagedType.U1)] bool SetDiagramArea(string pId);

        string GetDiagramArea();

        /// <summary>
        /// The geometry comes back as four ints: left, top, width and height.
        /// </summary>
        void GetDiagramAreaGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight);

        [return: MarshalAs(UnmanagedType.U1)] bool SetScale(int iIndex, string pID);

        string GetScale(int iIndex);

        [return: MarshalAs(UnmanagedType.U1)] bool SetScaleAspectRatio(float fAspectX, float fAspectY, float fAspectZ);

        [return: MarshalAs(UnmanagedType.U1)] bool GetScaleAspectRatio(ref float fAspectX, ref float fAspectY, ref float fAspectZ);

        [return: MarshalAs(UnmanagedType.U1)] bool SetLocalModelMatrix(ref C4DMatrix_float LocalModelMatrix);

        [return: MarshalAs(UnmanagedType.U1)] bool GetLocalModelMatrix(ref C4DMatrix_float LocalModelMatrix);

        /// <summary>
        /// Returns back and front as double points, while the world-range getters use float points.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool GetViewportBackFront3D(ref C3DPoint_double ViewBack, ref C3DPoint_double ViewFront);

        [return: MarshalAs(UnmanagedType.U1)] bool GetViewportWorld(ref C3DPoint_float ViewWorldMin, ref C3DPoint_float ViewWorldMax);

        [return: MarshalAs(UnmanagedType.U1)] bool GetViewportBackFrontWorld(ref C3DPoint_float ViewBackWorld, ref C3DPoint_float ViewFrontWorld);


        /// <summary>
        /// Takes three scale values and yields a 2D CPoint_float. The overload below adds a
        /// ScaleType per value.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool GetPosition(double dValueOfScale0, double dValueOfScale1, double dValueOfScale2, ref CPoint_float pos);

        [return: MarshalAs(UnmanagedType.U1)] bool GetPosition(double dValueOfScale0, double dValueOfScale1, double dValueOfScale2,
            ScaleType eDataScaleType0, ScaleType eDataScaleType1, ScaleType eDataScaleType2, ref CPoint_float pos);

        /// <summary>
        /// Like the ScaleType overload of GetPosition, but adds a CoordinateType that picks how the
        /// three values are read.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool GetPositionScaled(double dVal0, double dVal1, double dVal2,
            ScaleType eScaleType0, ScaleType eScaleType1, ScaleType eScaleType2, CoordinateType eCoordinateType,
            ref CPoint_float pos);

        /// <summary>
        /// world is passed by value here, whereas GetValuesFromWorld takes its world point by ref.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool GetPositionFromWorld(C3DPoint_float world, ref CPoint_float pos);

        /// <summary>
        /// iIndex selects which scale converts the single value. The overload below adds an
        /// explicit ScaleType.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool GetWorldCoordinate(int iIndex, double dValue, ref float fWorld);

        [return: MarshalAs(UnmanagedType.U1)] bool GetWorldCoordinate(int iIndex, double dValue, ScaleType eDataScaleType, ref float fWorld);

        [return: MarshalAs(UnmanagedType.U1)] bool GetWorldCoordinates(double dVal0, double dVal1, double dVal2, ref C3DPoint_float world);

        [return: MarshalAs(UnmanagedType.U1)] bool GetWorldCoordinatesScaled(double dVal0, double dVal1, double dVal2,
            ScaleType eScaleType0, ScaleType eScaleType1, ScaleType eScaleType2, CoordinateType eCoordinateType, ref C3DPoint_float world);

        /// <summary>
        /// Inverse of GetWorldCoordinate for one index. GetValuesFromWorld does all three
        /// components at once.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool GetValueFromWorld(int iIndex, float fWorld, ref double dValue);

        [return: MarshalAs(UnmanagedType.U1)] bool GetValuesFromWorld(ref C3DPoint_float world, ref C3DPoint_double Values);

        ScaleOrientation3D GetScaleOrientation3D(int iIndex);
    }

    /// <summary>
    /// Has only accessors. Its coordinate behaviour sits behind the I3DCoordinateSystem smart
    /// pointer.
    /// </summary>
    public interface I3DCoordinateSystemCartesian
    {
        CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem sp3DCoordinateSystem();

        CSmartPtr_CBaseObject_IBaseObject BaseObject();
    }

    /// <summary>
    /// Adds a single double setting, the radius at centre, on top of the shared accessors.
    /// </summary>
    public interface I3DCoordinateSystemCylindrical
    {
        CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem sp3DCoordinateSystem();

        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        void SetRadiusAtCenter(double dRadiusAtCenter);

        double GetRadiusAtCenter();
    }

    /// <summary>
    /// Shares SetRadiusAtCenter with the cylindrical variant and adds a one-byte flag for reading
    /// theta as latitude.
    /// </summary>
    public interface I3DCoordinateSystemSpherical
    {
        CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem sp3DCoordinateSystem();

        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        void SetThetaAsLatitude([MarshalAs(UnmanagedType.U1)] bool bThetaAsLatitude);

        [return: MarshalAs(UnmanagedType.U1)] bool GetThetaAsLatitude();

        void SetRadiusAtCenter(double dRadiusAtCenter);

        double GetRadiusAtCenter();
    }

    /// <summary>
    /// A 3D curve whose line, symbols and colour are configured by style, symbol and palette ids,
    /// with measurement data bound by index.
    /// </summary>
    public interface I3DCurve
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

        void SetLineVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetLineVisible();

        void SetSymbolVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);

        [return: MarshalAs(UnmanagedType.U1)] bool GetSymbolVisible();

        void SetUseDensityForColor([MarshalAs(UnmanagedType.U1)] bool bUseDensityForColor);

        [return: MarshalAs(UnmanagedType.U1)] bool GetUseDensityForColor();

        /// <summary>
        /// Takes one int per axis. Whether all three are used is governed by
        /// SetUseTripleGranularity.
        /// </summary>
        void SetRasterGranularity(int iGranularityX, int iGranularityY, int iGranularityZ);

        void GetRasterGranularity(ref int iGranularityX, ref int iGranularityY, ref int iGranularityZ);

        void SetUseTripleGranularity([MarshalAs(UnmanagedType.U1)] bool bUseTripleGranularity);

        [return: MarshalAs(UnmanagedType.U1)] bool GetUseTripleGranularity();

        /// <summary>
        /// Both densities come back through int refs, and the bool return goes with them.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool GetMinMaxDensity(ref int iMinDensity, ref int iMaxDensity);

        void SetLineStyleDefault(string pStyleId);

        string GetLineStyleDefault();

        void SetSymbolLineStyleDefault(string pStyleId);

        string GetSymbolLineStyleDefault();

        void SetSymbolFillStyleDefault(string pStyleId);

        string GetSymbolFillStyleDefault();

        void SetSymbolResource(string pSymbolResourceID);

        string GetSymbolResource();

        [return: MarshalAs(UnmanagedType.U1)] bool SetColorPalette(string pColorPaletteId);

        string GetColorPalette();

        void SetUseColorAutoScale([MarshalAs(UnmanagedType.U1)] bool bUseColorAutoScale);

        [return: MarshalAs(UnmanagedType.U1)] bool GetUseColorAutoScale();

        void TriggerColorAutoScale();

        /// <summary>
        /// The per-index behaviour uses OutsideBehaviourCurve3D, unlike the hot-spot line, which
        /// uses OutsideBehaviour.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SetOutsideBehaviour(int iIndex, OutsideBehaviourCurve3D eOutsideBehaviour);

        OutsideBehaviourCurve3D GetOutsideBehaviour(int iIndex);

        /// <summary>
        /// The index is a uint, and the measurement data is named by string id. GetDataList returns
        /// all bound ids in a list passed by ref.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SetData(uint uIndex, string pMeasDataId);

        string GetData(uint uIndex);

        void GetDataList(ref List<string> measDataVector);

        void RemoveAllMeasData();

        /// <summary>
        /// Colour data is bound separately from the indexed data set through SetData.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SetColorData(string pMeasDataId);

        string GetColorData();
   }

    /// <summary>
    /// Holds view range, camera and projection settings. Most setters return a one-byte bool, while
    /// their getters fill refs.
    /// </summary>
    public interface I3DDiagramArea
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

        CSmartPtr_CDiagramArea_IDiagramArea DiagramArea();

        void SetAspectRatioEnable([MarshalAs(UnmanagedType.U1)] bool bEnable);

        [return: MarshalAs(UnmanagedType.U1)] bool GetAspectRatioEnable();

        void SetFillFullSpace([MarshalAs(UnmanagedType.U1)] bool bFillFullSpace);

        [return: MarshalAs(UnmanagedType.U1)] bool GetFillFullSpace();

        void SetViewRangeAutomatic([MarshalAs(UnmanagedType.U1)] bool bEnable);

        [return: MarshalAs(UnmanagedType.U1)] bool GetViewRangeAutomatic();

        [return: MarshalAs(UnmanagedType.U1)] bool SetViewRangeWorld(C3DPoint_float ViewWorldMin, C3DPoint_float ViewWorldMax);

        [return: MarshalAs(UnmanagedType.U1)] bool GetViewRangeWorld(ref C3DPoint_float ViewWorldMin, ref C3DPoint_float ViewWorldMax);

        /// <summary>
        /// The camera direction is given as two doubles, polar theta and azimuth phi. The getter
        /// returns both through refs.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SetCameraDirection(double dPolarTheta, double dAzimuthPhi);

        [return: MarshalAs(UnmanagedType.U1)] bool GetCameraDirection(ref double dPolarTheta, ref double dAzimuthPhi);

        [return: MarshalAs(UnmanagedType.U1)] bool SetCameraDistance(double dDistance);

        /// <summary>
        /// Takes no argument, unlike SetCameraDistance, which returns a bool for the supplied
        /// value.
        /// </summary>
        void ResetCameraDistance();

        double GetCameraDistance();

        [return: MarshalAs(UnmanagedType.U1)] bool SetUpDirection(C3DPoint_float UpDirection);

        [return: MarshalAs(UnmanagedType.U1)] bool GetUpDirection(ref C3DPoint_float UpDirection);

        void SetOrthogonalProjection([MarshalAs(UnmanagedType.U1)] bool bOrthogonal);

        [return: MarshalAs(UnmanagedType.U1)] bool GetOrthogonalProjection();

        [return: MarshalAs(UnmanagedType.U1)] bool SetPreferredRotationMode3D(PreferredRotationMode3D ePreferredRotationMode3D);

        PreferredRotationMode3D GetPreferredRotationMode3D();
    }

    /// <summary>
    /// Adds 3D axis placement, line, wall and plane styles on top of the cartesian grid facet. All
    /// styles are referred to by string id.
    /// </summary>
    public interface I3DGridCartesian
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

        CSmartPtr_CGridCartesian_IGridCartesian GridCartesian();

        [return: MarshalAs(UnmanagedType.U1)] bool SetAxisPosition(C3DPoint_double AxisPosition);

        [return: MarshalAs(UnmanagedType.U1)] bool GetAxisPosition(ref C3DPoint_double AxisPosition);

        void SetAxisPositionAutomatic([MarshalAs(UnmanagedType.U1)] bool bAutomatic);

        [return: MarshalAs(UnmanagedType.U1)] bool GetAxisPositionAutomatic();

        [return: MarshalAs(UnmanagedType.U1)] bool SetAxisLineStyle(string pStyleId);

        string GetAxisLineStyle();

        [return: MarshalAs(UnmanagedType.U1)] bool SetBoundaryLineStyle(string pStyleId);

        string GetBoundaryLineStyle();

        /// <summary>
        /// Both the setter and the getter pass the style list by ref and return a one-byte bool.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SetMarkedLinePlaneFillStyles(ref List<string> styles);

        [return: MarshalAs(UnmanagedType.U1)] bool GetMarkedLinePlaneFillStyles(ref List<string> styles);

        [return: MarshalAs(UnmanagedType.U1)] bool SetWallFillStyle(string pStyleId);

        string GetWallFillStyle();

        [return: MarshalAs(UnmanagedType.U1)] bool SetHideOverlappingElementsOfSecondGrid(string pId);

        string GetHideOverlappingElementsOfSecondGrid();
   }

    /// <summary>
    /// Settings for hot-spot lines: a line style, one-byte flags per direction X, Y and Z,
    /// ground-mark options, an uncover factor, per-index outside behaviour and a hit id.
    /// </summary>
    public interface I3DHotSpotLine
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        [return: MarshalAs(UnmanagedType.U1)] bool SetLineStyle(string pStyleId);

        string GetLineStyle();

        void SetCoordinateType(CoordinateType eCoordinateType);

        CoordinateType GetCoordinateType();

        void SetDrawXDir([MarshalAs(UnmanagedType.U1)] bool bDrawXDir);

        [return: MarshalAs(UnmanagedType.U1)] bool GetDrawXDir();

        void SetDrawYDir([MarshalAs(UnmanagedType.U1)] bool bDrawYDir);

        [return: MarshalAs(UnmanagedType.U1)] bool GetDrawYDir();

        void SetDrawZDir([MarshalAs(UnmanagedType.U1)] bool bDrawZDir);

        [return: MarshalAs(UnmanagedType.U1)] bool GetDrawZDir();

        void SetHotSpotToWallOnly([MarshalAs(UnmanagedType.U1)] bool bHotSpotToWallOnly);

        [return: MarshalAs(UnmanagedType.U1)] bool GetHotSpotToWallOnly();

        [return: MarshalAs(UnmanagedType.U1)] bool SetGroundMarkLineStyle(string pStyleId);

        string GetGroundMarkLineStyle();

        void SetExtendGroundMarksToAxisLabels([MarshalAs(UnmanagedType.U1)] bool bExtendGroundmarks);

        [return: MarshalAs(UnmanagedType.U1)] bool GetExtendGroundMarksToAxisLabels();

        /// <summary>
        /// The setter returns a bool, while the getter returns the int directly.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)] bool SetUncoverFactor(int iUncoverFactor);

        int GetUncoverFactor();

        [return: MarshalAs(UnmanagedType.U1)] bool SetOutsideBehaviour(int iIndex, OutsideBehaviour eOutsideBehaviour);

        OutsideBehaviour GetOutsideBehaviour(int iIndex);

        void SetHitId(int iHitId);

        int GetHitId();
    }

    /// <summary>
    /// Links a hot-spot object to sub-elements, measurement data and three grids, all named by
    /// string id.
    /// </summary>
    public interface I3DHotSpotObject
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

        [return: MarshalAs(UnmanagedType.U1)] bool AddSubElement(string pSubElementId);

        void RemoveSubElements();

        void GetSubElementList(ref List<string> subElementVector);

        /// <summary>
        /// An overload that adds iHitId to the plain list query.
        /// </summary>
        void GetSubElementList(ref List<string> subElementVector,int iHitId);

        [return: MarshalAs(UnmanagedType.U1)] bool SetMeasData(uint uIndex, string pMeasDataId);

        void RemoveMeasData();

        void GetMeasDataList(ref List<string> measDataVector);

        [return: MarshalAs(UnmanagedType.U1)] bool SetXGrid(string pXGridId);

        string GetXGrid();

        [return: MarshalAs(UnmanagedType.U1)] bool SetYGrid(string pYGridId);

        string GetYGrid();

        [return: MarshalAs(UnmanagedType.U1)] bool SetZGrid(string pZGridId);

        string GetZGrid();

        /// <summary>
        /// Takes one hit id each for the X, Y and Z ground marks, and the getter returns them
        /// through refs.
        /// </summary>
        void SetGroundMarkHitIds(int iHitIdX, int iHitIdY, int iHitIdZ);

        void GetGroundMarkHitIds(ref int iHitIdX, ref int iHitIdY, ref int iHitIdZ);
   }

    /// <summary>
    /// Mirrors I3DHotSpotLine's coordinate type, direction flags and hit id, but uses fill and edge
    /// line styles instead of a single line style.
    /// </summary>
    public interface I3DHotSpotPlane
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        [return: MarshalAs(UnmanagedType.U1)] bool SetFillStyle(string pStyleId);

        string GetFillStyle();

        [return: MarshalAs(UnmanagedType.U1)] bool SetEdgeLineStyle(string pStyleId);

        string GetEdgeLineStyle();

        void SetCoordinateType(CoordinateType eCoordinateType);

        CoordinateType GetCoordinateType();

        void SetDrawXDir([MarshalAs(UnmanagedType.U1)] bool bDrawXDir);

        [return: MarshalAs(UnmanagedType.U1)] bool GetDrawXDir();

        void SetDrawYDir([MarshalAs(UnmanagedType.U1)] bool bDrawYDir);

        [return: MarshalAs(UnmanagedType.U1)] bool GetDrawYDir();

        void SetDrawZDir([MarshalAs(UnmanagedType.U1)] bool bDrawZDir);

        [return: MarshalAs(UnmanagedType.U1)] bool GetDrawZDir();

        void SetHitId(int iHitId);

        int GetHitId();
    }
}
