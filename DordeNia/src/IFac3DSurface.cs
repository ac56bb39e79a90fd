/*
 * Declares the members of a 3D surface. It has accessors for its base object and three data views,
 * one of them two-dimensional. Get and set pairs cover chart binding, visibility, legend, style,
 * the value range the color palette is mapped onto, draw and show modes, symbol size, axis and
 * scale types, and mesh modes. Smart-pointer getters return the surface and its palette. Several
 * setters return a one-byte bool, and getters either return the value or fill ref parameters.
 */
using System.Runtime.InteropServices;



namespace DordeNia
{
    public interface IFac3DSurface
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        IFacData Data();
        /// <summary>
        /// Data2Dim is the one data view this interface adds beyond the Data and TripleData
        /// accessors the 3D curve also has.
        /// </summary>
        IFacData2Dim Data2Dim();
        IFacTripleData TripleData();

        // public methods
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetChartId(string pId);
        string GetChartId();
        void SetVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisible();
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsVisible();

        // legend title
        void SetLegendTitle(ref string wsLegendTitle);
        string GetLegendTitle();

        // 3D surface style index
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetStyleIndex(int iStyleIndex);
        int GetStyleIndex();

        // physical value range on which color palette is mapped
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetPhysicalValueRange(double dMin, double dMax);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPhysicalValueRange(ref double dMin, ref double dMax);

        // 3D surface draw mode
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set3DSurfaceDrawMode(Fac3DSurfaceDrawMode e3DSurfaceDrawMode);
        Fac3DSurfaceDrawMode Get3DSurfaceDrawMode();

        // 3D surface show mode
        [return: MarshalAs(UnmanagedType.U1)]
        bool Set3DSurfaceShowMode(Fac3DSurfaceShowMode e3DSurfaceShowMode);
        Fac3DSurfaceShowMode Get3DSurfaceShowMode();

        // marker size
        void SetSymbolSize(ref CQuantity SymbolSize);
        /// <summary>
        /// The symbol size goes into the setter by ref as a CQuantity but comes back by value.
        /// </summary>
        CQuantity GetSymbolSize();

        // coordinate type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAxisTypes(FacCoordinateType eCoordinateType);
        /// <summary>
        /// The axis type uses SetAxisTypes and GetAxisTypes with a single FacCoordinateType, where
        /// the 3D curve calls the same kind of value CoordinateType.
        /// </summary>
        FacCoordinateType GetAxisTypes();

        // scaling type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1, FacScaleType eFacScaleType2);

        void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1, ref FacScaleType eFacScaleType2);

        // mesh mode
        void SetMeshMode(Fac3DSurfaceMeshMode e3DMeshMode0, Fac3DSurfaceMeshMode e3DMeshMode1);
        
        /// <summary>
        /// Mesh mode takes two values, indexed 0 and 1, against three scale types, and its setter
        /// returns nothing.
        /// </summary>
        void GetMeshMode(ref Fac3DSurfaceMeshMode e3DMeshMode0, ref Fac3DSurfaceMeshMode e3DMeshMode1);

        CSmartPtr_C3DSurface_I3DSurface GetSP3DSurface();
        CSmartPtr_CColorPalette_IColorPalette GetSPColorPalette();
    }
}
