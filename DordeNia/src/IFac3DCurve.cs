/*
 * Declares the members a 3D curve element exposes. Accessors return its base object and its data
 * views. Get and set pairs cover chart binding, visibility, legend, style, value range, coordinate
 * and scale types, color modes and symbols. Further getters hand out smart-pointer wrappers for
 * the curve, palette and style resources. Values go into setters as plain or ref arguments and
 * come back as return values or through ref parameters. Bool results and arguments marked U1 are
 * marshalled as single bytes, which matters only when a call crosses into unmanaged code.
 */
using System.Runtime.InteropServices;



namespace DordeNia
{
    public interface IFac3DCurve
    {
        /// <summary>
        /// Base object, plain data and triple data are separate accessors, so data access goes
        /// through the returned interfaces rather than through members of this one.
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        IFacData Data();
        IFacTripleData TripleData();

        // public methods
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetChartId(string pId);
        string GetChartId();
        void SetVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisible();
        /// <summary>
        /// IsVisible sits beside GetVisible with the same signature; nothing here equates them, so
        /// check an implementation before swapping one for the other.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsVisible();

        // legend title
        void SetLegendTitle(ref string wsLegendTitle);
        string GetLegendTitle();

        // 3D curve style index
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetStyleIndex(int iStyleIndex);
        int GetStyleIndex();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetPhysicalValueRange(double dMin, double dMax);

        /// <summary>
        /// The range comes back through the two ref arguments; being ref rather than out, both must
        /// be assigned before the call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPhysicalValueRange(ref double dMin, ref double dMax);

        // coordinate type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCoordinateType(FacCoordinateType eCoordinateType);
        FacCoordinateType GetCoordinateType();

        // scaling type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1, FacScaleType eFacScaleType2);

        /// <summary>
        /// Three scale types, indexed 0 to 2, come back through ref parameters with no bool result,
        /// unlike most getters here that fill ref arguments.
        /// </summary>
        void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1, ref FacScaleType eFacScaleType2);

        //colors
        void SetLineColorMode(Fac3DCurveColorMode eFacLineColorMode);
        Fac3DCurveColorMode GetLineColorMode();
        /// <summary>
        /// Symbol color mode is split into border and fill, mirrored by the two ref outputs of
        /// GetSymbolColorMode; the alpha pair below keeps the same border-then-fill order.
        /// </summary>
        void SetSymbolColorMode(Fac3DCurveColorMode eFacBorderColorMode, Fac3DCurveColorMode eFacFillColorMode);
        void GetSymbolColorMode(ref Fac3DCurveColorMode eFacBorderColorMode, ref Fac3DCurveColorMode eFacFillColorMode);

        void SetCurveColorSource(Fac3DCurveColorSource eFacCurveColorSource);
        Fac3DCurveColorSource GetCurveColorSource();

        void SetSymbolColorAlpha(float fBorderAlpha, float fFillAlpha);
        void GetSymbolColorAlpha(ref float fBorderAlpha, ref float fFillAlpha);

        // symbol type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetSymbolType(FacSymbolType eSymbolType);
        FacSymbolType GetSymbolType();

        // symbol size
        void SetSymbolSize(ref CQuantity SymbolSize);
        CQuantity GetSymbolSize();

        // color scale
        void SetUseColorAutoScale([MarshalAs(UnmanagedType.U1)] bool bUseColorAutoScale);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetUseColorAutoScale();

        void TriggerColorAutoScale();

        /// <summary>
        /// Three of these getters share the style resource wrapper type, so line, symbol border and
        /// symbol fill are told apart only by which method is called.
        /// </summary>
        CSmartPtr_C3DCurve_I3DCurve GetSP3DCurve();
        CSmartPtr_CColorPalette_IColorPalette GetSPColorPalette();
        CSmartPtr_CSymbolResource_ISymbolResource GetSPSymbolResource();
        CSmartPtr_CStyleResource_IStyleResource GetSPLineStyleResource();
        CSmartPtr_CStyleResource_IStyleResource GetSPSymbolBorderStyleResource();
        CSmartPtr_CStyleResource_IStyleResource GetSPSymbolFillStyleResource();
    }
}
