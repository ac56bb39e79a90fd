// Stand-in for the native chart engine "ChartDisplayWfc.Net" (C++ namespaces CalteVik and std): the
// native types the DordeNia wrappers name. A pointer to one of these is the address of an engine-owned
// block (NativeMethods.@new); the engine maps the address to its managed object (ChartEngine.Engine).
// Interface structs and the holder structs (names kept exactly as the library spells them) are opaque;
// only the value structs whose layout the library reads (Marshal.SizeOf, field access) have fields.
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace CalteVik
{
    // ---- interfaces (opaque) -------------------------------------------------------------------
    public struct I1DMeasDataInfo { }
    public struct I2DMeasDataInfo { }
    public struct I2DPainter { }
    public struct I2DRenderEngine { }
    public struct I3DAxisLabel { }
    public struct I3DChartDisplaySupplier { }
    public struct I3DCoordinateSystem { }
    public struct I3DCoordinateSystemCartesian { }
    public struct I3DCoordinateSystemCylindrical { }
    public struct I3DCoordinateSystemSpherical { }
    public struct I3DCurve { }
    public struct I3DDiagramArea { }
    public struct I3DGridCartesian { }
    public struct I3DHotSpotLine { }
    public struct I3DHotSpotObject { }
    public struct I3DHotSpotPlane { }
    public struct I3DHotSpotSymbol { }
    public struct I3DHotSpotText { }
    public struct I3DMarkerExt { }
    public struct I3DMeasDataInfo { }
    public struct I3DPainter { }
    public struct I3DProjection { }
    public struct I3DRenderEngine { }
    public struct I3DShapeGeometrical { }
    public struct I3DShapeUserDefined { }
    public struct I3DSurface { }
    public struct IAnnotation { }
    public struct IAutoFontsizeHelper { }
    public struct IAutoScaleHelper { }
    public struct IAxisLabel { }
    public struct IBaseObject { }
    public struct IBlitter { }
    public struct IBufferCallback { }
    public struct IBufferDisplayObject { }
    public struct IChartDisplaySupplier { }
    public struct IChartDisplaySupplierCallback { }
    public struct IChartDisplaySurface { }
    public struct IChartDisplaySurfaceManagement { }
    public struct IColorLegend { }
    public struct IColorMap { }
    public struct IColorPalette { }
    public struct IContextGroup { }
    public struct ICoordinateSystem { }
    public struct ICoordinateSystemCartesian { }
    public struct ICoordinateSystemPolar { }
    public struct ICoordinateSystemSmith { }
    public struct ICurveCartesian { }
    public struct IData2DimArray_float { }
    public struct IDataArray_double { }
    public struct IDataArray_float { }
    public struct IDataArray_unsigned_int { }
    public struct IDataEquidistant_double { }
    public struct IDataTripleArray_double { }
    public struct IDataTripleArray_float { }
    public struct IDataTupleArray_double { }
    public struct IDiagramArea { }
    public struct IDisplayObject { }
    public struct IDragDropHandling { }
    public struct IErrorCallback { }
    public struct IFac3DChartCartesian { }
    public struct IFac3DChartCylindrical { }
    public struct IFac3DChartSpherical { }
    public struct IFac3DCurve { }
    public struct IFac3DMarker { }
    public struct IFac3DSurface { }
    public struct IFacAnnotation { }
    public struct IFacChartCartesian { }
    public struct IFacChartPolar { }
    public struct IFacChartSmith { }
    public struct IFacColorMap { }
    public struct IFacCurve { }
    public struct IFacData { }
    public struct IFacData2Dim { }
    public struct IFacGuiData { }
    public struct IFacGuiDataCallback { }
    public struct IFacHistogram { }
    public struct IFacLegend { }
    public struct IFacMarker { }
    public struct IFacTripleData { }
    public struct IFactory { }
    public struct IFocusControl { }
    public struct IFontResource { }
    public struct IGridCartesian { }
    public struct IGridPolar { }
    public struct IGridSmith { }
    public struct IHistogram { }
    public struct IHotSpotAnnotation { }
    public struct IHotSpotLine { }
    public struct IHotSpotObject { }
    public struct IHotSpotRange { }
    public struct IHotSpotSymbol { }
    public struct IHotSpotText { }
    public struct IImage { }
    public struct IImageData { }
    public struct IInputDeviceEventHandling { }
    public struct ILabelFormatter { }
    public struct ILabelFormatterBase { }
    public struct ILabelFormatterCallback { }
    public struct ILabelFormatterDayTime { }
    public struct ILayer { }
    public struct ILayerDescription { }
    public struct ILayerFrame { }
    public struct ILayoutCell { }
    public struct ILayoutCellGF { }
    public struct ILayoutableItem { }
    public struct ILayoutableObject { }
    public struct ILegend { }
    public struct IMarkerExt { }
    public struct IObjectFactory { }
    public struct IObjectManagement { }
    public struct IOffsetManager { }
    public struct IPainterManagement { }
    public struct IPieChart { }
    public struct IPolygonList { }
    public struct IPolygonShape { }
    public struct IRectangle { }
    public struct IRenderBitmap { }
    public struct IRenderer { }
    public struct IScale { }
    public struct IScaleExt { }
    public struct IStyleResource { }
    public struct IStyleResourceImage { }
    public struct IStyleResourceSet { }
    public struct IStyleResourceTable { }
    public struct ISymbolResource { }
    public struct ISymbolResourceSvg { }
    public struct ITextRectangle { }
    public struct IToleranceBar { }
    public struct IWidgetAdapter { }
    public struct IZoomOverview { }
    public struct IZoomRect { }
    /// <summary>Opaque interface; FontDefinition is the block built by the FontDefinition translator.</summary>
    public struct IFontResourceSet
    {
        /// <summary>
        /// Layout of the native font definition as this stand-in builds it: the family name and the size's
        /// font id are held inline so a byte copy of the block is a full copy.
        /// </summary>
        [StructLayout(LayoutKind.Sequential, Pack = 8)]
        public unsafe struct FontDefinition
        {
            public byte bTakeDefault;
            public byte bBold;
            public byte bItalic;
            public byte bUnderline;
            public int reserved;
            public fixed sbyte Family[64];
            public CQuantity Size;
        }
    }

    // ---- holder structs (smart-pointer holders; opaque, names kept) -----------------------------
    public struct au { }
    public struct av { }
    public struct ba { }
    public struct bb { }
    public struct bc { }
    public struct bd { }
    public struct be { }
    public struct bf { }
    public struct bh { }
    public struct bi { }
    public struct bj { }
    public struct bk { }
    public struct bl { }
    public struct bm { }
    public struct bn { }
    public struct bo { }
    public struct bp { }
    public struct bq { }
    public struct br { }
    public struct bs { }
    public struct bt { }
    public struct bu { }
    public struct cc { }
    public struct cd { }
    public struct ce { }
    public struct cf { }
    public struct ck { }
    public struct cl { }
    public struct cm { }
    public struct cn { }
    public struct co { }
    public struct cp { }
    public struct cr { }
    public struct cs { }
    public struct ct { }
    public struct cu { }
    public struct cv { }
    public struct cw { }
    public struct cx { }
    public struct cy { }
    public struct cz { }
    public struct da { }
    public struct db { }
    public struct dc { }
    public struct dd { }
    public struct de { }
    public struct df { }
    public struct dg { }
    public struct dh { }
    public struct di { }
    public struct dj { }
    public struct dk { }
    public struct dl { }
    public struct dm { }
    public struct dn { }
    public struct dp { }
    public struct dq { }
    public struct dr { }
    public struct ds { }
    public struct dt { }
    public struct du { }
    public struct dv { }
    public struct dw { }
    public struct dz { }
    public struct ea { }
    public struct eb { }
    public struct ec { }
    public struct ed { }
    public struct ee { }
    public struct ef { }
    public struct eg { }
    public struct eh { }
    public struct ei { }
    public struct ej { }
    public struct el { }
    public struct em { }
    public struct en { }
    public struct eo { }
    public struct ep { }
    public struct eq { }
    public struct er { }
    public struct es { }
    public struct et { }
    public struct eu { }
    public struct ev { }
    public struct ew { }
    public struct ex { }
    public struct ey { }
    public struct ez { }
    public struct fa { }
    public struct fb { }
    public struct fc { }
    public struct fd { }
    public struct fe { }
    public struct ff { }
    public struct fg { }
    public struct fi { }
    public struct fj { }
    public struct fk { }
    public struct fn { }
    public struct fo { }
    public struct fp { }
    public struct fq { }
    public struct fr { }
    public struct fs { }
    public struct ft { }
    public struct fu { }
    public struct fv { }
    public struct fw { }
    public struct lz { }
    public struct ma { }
    public struct sg { }
    public struct si { }
    public struct sj { }
    public struct sk { }

    // ---- smart pointers ---------------------------------------------------------------------------
    /// <summary>Smart-pointer block: the address of the pointed-to engine object, and a spare word.</summary>
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtrBase { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtr<C, I> where C : unmanaged where I : unmanaged { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtr_C3DCoordinateSystemCartesian_I3DCoordinateSystemCartesian { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtr_CBufferDisplayObject_IBufferDisplayObject { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtr_CDisplayObject_IDisplayObject { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtr_CImageData_IImageData { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtr_CScale_IScale { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct CSmartPtr_CStyleResource_IStyleResource { public IntPtr m_pObject; public IntPtr m_Reserved; }
    [StructLayout(LayoutKind.Sequential)]
    public struct SmartPtr_CBaseObject_IBaseObject { public IntPtr m_pObject; public IntPtr m_Reserved; }

    // ---- concrete classes, allocated by byte size (opaque; the size the library allocates) --------
    [StructLayout(LayoutKind.Sequential, Size = 24)] public struct CChartDisplay { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 80)] public struct CExportSettings { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 40)] public struct CImageSettings { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 56)] public struct CHitInfo { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 0x118)] public struct CFocusControl { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 184)] public struct COffsetManager { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 6672)] public struct CRenderFont { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 40)] public struct CPtr { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 16)] public struct CStringPointer { private long m_Storage; }
    [StructLayout(LayoutKind.Sequential, Size = 4)] public struct CColor { public byte red, green, blue, alpha; }
    public struct C3DCoordinateSystem { }
    public struct CLabelFormatterBase { }
    public struct CreatePlotSystem { }

    // ---- value structs whose layout is read -----------------------------------------------------
    [StructLayout(LayoutKind.Sequential)] public struct CPoint_float { public float x; public float y; }
    [StructLayout(LayoutKind.Sequential)] public struct CLine_float { public CPoint_float p1; public CPoint_float p2; }
    [StructLayout(LayoutKind.Sequential)] public struct CRectFloat { public float left; public float top; public float right; public float bottom; }
    [StructLayout(LayoutKind.Sequential)] public struct CSizeFloat { public float width; public float height; }
    [StructLayout(LayoutKind.Sequential)] public struct C3DPoint<T> where T : unmanaged { public T x; public T y; public T z; }
    [StructLayout(LayoutKind.Sequential, Size = 64)] public struct C4DMatrix<T> where T : unmanaged { private long m_Storage; }
}

namespace std
{
    // Opaque std containers (names kept). Vectors are three pointers (begin, end, end of storage);
    // basic_string is a 32-byte block; see ChartEngine.StdBlocks.
    public struct gq { }
    public struct gr { }
    public struct gs { }
    public struct hb { }
    public struct he { }
    public struct hf { }
    public struct ij { }
    public struct lt { }
    public struct mq { }
    public struct ms { }
    public struct mw { }
    public struct mx { }
    public struct ne { }
    public struct nf { }
    public struct ng { }
    public struct nh { }
    public struct nl { }
    public struct od { }
    public struct oe { }
    public struct of { }
    public struct og { }
    public struct oh { }
    public struct oi { }
    public struct oj { }
    public struct ok { }
    public struct om { }
    public struct op { }
    public struct oq { }
    public struct os { }
    public struct ot { }
    public struct ou { }
    public struct oz { }
}
