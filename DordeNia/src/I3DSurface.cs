using System;

namespace DordeNia
{
    /// <summary>
    /// I3DSurface exposes a 3D surface display item as a flat set of getters and setters. Most
    /// setters that take an id return bool, so an id the item does not accept is reported through
    /// that result rather than by an exception. The indexed members take a uIndex argument to pick
    /// which mesh or data slot is addressed, and each getter reads the same slot its setter writes.
    /// Several style and palette members are kept only as deprecated forwards to the mesh grid,
    /// mesh line and interpolation members. Because of that, new callers should address those newer
    /// members rather than the older ones. The SuppressMessage attribute exists only to silence a
    /// style rule about fully qualified cref tags, and it has no effect on behaviour at run time.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Style", "CA1200:AvoidUsingCrefTagsWithAFullyQualifiedType", Justification="Only 'see cref' to native interface's methods.")]
    public interface I3DSurface
    {
        #region I3DSurface Members

            #region ALREADY AVAILABLE FROM 'CRtfValueItem'

            /// <summary>
            /// This accessor repeats a member that the surface already exposes through its value
            /// item base. It returns the shared base object wrapper, which carries the id, the
            /// template reference and the fixed property list of the item. Code that needs template
            /// handling should go through this wrapper instead of adding similar members to this
            /// interface.
            /// </summary>
            CSmartPtr_CBaseObject_IBaseObject BaseObject(); 

            #endregion ALREADY AVAILABLE FROM 'CRtfValueItem'


            #region ALREADY AVAILABLE FROM 'CRtfNamedItem'

            /// <summary>
            /// This accessor repeats a member of the named item base and returns the context group
            /// the surface belongs to. Ids handed to the setters of this interface, such as style,
            /// grid and measurement data ids, are plain strings. Keeping all of them inside this
            /// one group is what allows them to refer to each other.
            /// </summary>
            CSmartPtr_CContextGroup_IContextGroup ContextGroup();

            #endregion ALREADY AVAILABLE FROM 'CRtfNamedItem'


            #region ALREADY AVAILABLE FROM 'CRtfLogicalItem'

            /// <summary>
            /// This accessor repeats a member of the logical item base and returns the display
            /// object wrapper for the surface. Behaviour that every display item shares is reached
            /// through that wrapper, so it is not duplicated on the surface interface.
            /// </summary>
            CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

            #endregion ALREADY AVAILABLE FROM 'CRtfLogicalItem'


        /// <summary>
        /// Changes the drawing mode for a 3D surface display item.
        /// </summary>
        void SetDrawMode(SurfaceDrawMode eDrawMode);

        /// <summary>
        /// Returns the current drawing mode for a 3D surface display item.
        /// </summary>
        SurfaceDrawMode GetDrawMode();

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.SetMeshGrid>SetMeshGrid</link></v> instead.
        /// </summary>
        bool SetColorPalette(string pColorPaletteId);

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.GetMeshGrid>GetMeshGrid</link></v> instead.
        /// </summary>
        string GetColorPalette();

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.SetMeshGrid>SetMeshGrid</link></v> instead.
        /// </summary>
        bool SetSurfaceFillStyle(string pStyleId);

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.GetMeshGrid>GetMeshGrid</link></v> instead.
        /// </summary>
        string GetSurfaceFillStyle();

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.SetMeshGrid>SetMeshGrid</link></v> instead.
        /// </summary>
        bool SetSliceFillStyle(string pStyleId);

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.GetMeshGrid>GetMeshGrid</link></v> instead.
        /// </summary>
        string GetSliceFillStyle();

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.SetMeshGrid>SetMeshGrid</link></v> instead.
        /// </summary>
        bool SetSymbolStyle(string pStyleId);

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.GetMeshGrid>GetMeshGrid</link></v> instead.
        /// </summary>
        string GetSymbolStyle();

        /// <summary>
        /// Changes the show mode in case of a plane surface.
        /// </summary>
        void SetSurfaceShowMode(SurfaceShowMode sSurfaceShowMode);

        /// <summary>
        /// Returns the current show mode in case of a plane surface.
        /// </summary>
        SurfaceShowMode GetSurfaceShowMode();

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.SetPreferredMeshLineCount>SetPreferredMeshLineCount</link></v> instead.
        /// </summary>
        bool SetTraceDirection(uint uIndex);

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.GetPreferredMeshLineCount>GetPreferredMeshLineCount</link></v> instead.
        /// </summary>
        uint GetTraceDirection();

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.SetMeshLineStyle>SetMeshLineStyle</link></v> instead.
        /// </summary>
        bool SetDotSize(uint uDotSize);

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.GetMeshLineStyle>GetMeshLineStyle</link></v> instead.
        /// </summary>
        uint GetDotSize();

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.SetInterpolationMode>SetInterpolationMode</link></v> instead.
        /// </summary>
        void SetColorInterpolation(bool bUseColorInterpolation);

        /// <summary>
        /// This method is deprecated - use <v><link ChartSources_Source__I3DSurface.GetInterpolationMode>GetInterpolationMode</link></v> instead.
        /// </summary>
        bool GetColorInterpolation();

        /// <summary>
        /// Sets a specific line style for triangle lines. Only affecting RS_Style_UserDefined!
        /// </summary>
        bool SetUserTriangleLineStyle(string pStyleId);

        /// <summary>
        /// Returns the specific line style for triangle lines. Only affecting RS_Style_UserDefined!
        /// </summary>
        string GetUserTriangleLineStyle();

        /// <summary>
        /// Sets a specific line style for meshes.
        /// </summary>
        bool SetMeshLineStyle(uint uIndex, string pStyleId);

        /// <summary>
        /// Returns the specific line style for meshes.
        /// </summary>
        string GetMeshLineStyle(uint uIndex);

        /// <summary>
        /// Sets a specific mode for meshes in case of RS_Style_UserDefined-surfaces.
        /// </summary>
        bool SetMeshMode(uint uIndex, MeshMode eMeshMode);

        /// <summary>
        /// Returns the current mode for meshes in case of RS_Style_UserDefined-surfaces.
        /// </summary>
        MeshMode GetMeshMode(uint uIndex);

        /// <summary>
        /// Defines the number of lines that are omitted between two mesh lines that are drawn. This setting
        /// has no affect if a preferred mesh line count is set.
        /// </summary>
        bool SetMeshLineSkip(uint uIndex, uint uLinesToSkip);

        /// <summary>
        /// Returns the current setting for linex skipped in between two mesh lines that are drawn.
        /// </summary>
        uint GetMeshLineSkip(uint uIndex);

        /// <summary>
        /// Defines the preferred number of mesh lines that are drawn. If an axis allows to adjust tick marks
        /// according to a smart packing algorithm (see <v><link ChartSources_Source__CAxisLabel.SetLabelResolution>CAxisLabel::SetLabelResolution</link></v>
        /// and <v><link ChartSources_Source__CAxisLabel.SetTickLinePos>CAxisLabel::SetTickLinePos</link></v> for more details) the mesh
        /// line count is slightly changed to ensure that the tick distance matches the mesh lines.
        /// </summary>
        bool SetPreferredMeshLineCount(uint uIndex, uint uPreferredCount);

        /// <summary>
        /// Returns the current setting of the preferred mesh line count.
        /// </summary>
        uint GetPreferredMeshLineCount(uint uIndex);

        /// <summary>
        /// Sets a specific grid style for meshes.
        /// </summary>
        bool SetMeshGrid(uint uIndex, string pGridId);

        /// <summary>
        /// Returns the specific grid style for meshes.
        /// </summary>
        string GetMeshGrid(uint uIndex);

        /// <summary>
        /// Sets a strategy that is used to reduce data density for large trace counts.
        /// </summary>
        void SetDataReductionMode(ReductionMode eReductionMode);

        /// <summary>
        /// Returns the strategy that is used to reduce data density for large trace counts.
        /// </summary>
        ReductionMode GetDataReductionMode();

        /// <summary>
        /// Sets the ratio in pixels between two data points to be ignored in case
        /// <link ChartSources_Source__I3DSurface.SetDataReductionMode>SetDataReductionMode</link>(<link TaldeBex_Carmweb_GlobalEnumerations_ReductionMode.RS_ReductionMode_PixelBased@TaldeBex.CarmwebInfo.ReductionMode.RS_ReductionMode_PixelBased>RS_ReductionMode_PixelBased</link>) is
        /// used. If default (-1) is selected the autoscale granularity is used (independent of autoscale mode).
        /// </summary>
        bool SetDataReductionRatio(double dPixelPerPoint);

        /// <summary>
        /// Returns a value in pixels that describes the ratio between two data points to be ignored in case
        /// <link ChartSources_Source__I3DSurface.SetDataReductionMode>SetDataReductionMode</link>(<link TaldeBex_Carmweb_GlobalEnumerations_ReductionMode.RS_ReductionMode_PixelBased@TaldeBex.CarmwebInfo.ReductionMode.RS_ReductionMode_PixelBased>RS_ReductionMode_PixelBased</link>)
        /// is selected. If the value is zero the autoscale granularity is used (independent of autoscale mode).
        /// </summary>
        double GetDataReductionRatio();

        /// <summary>
        /// Defines the interpolation mode that is applied in case user reference data is used to
        /// colourise the surface. Independent of the interpolation, this affects the drawing as well.
        /// </summary>
        void SetInterpolationMode(SurfaceInterpolationMode eInterpolationMode);

        /// <summary>
        /// Returns the current color and height data interpolation mode.
        /// </summary>
        SurfaceInterpolationMode GetInterpolationMode();

        /// <summary>
        /// Sets the color and height data interpolation granularity used in horizontal (x-axis) and vertical (y-axis) direction.
        /// The number of interpolation points added is (N - (2 x 1)) x granularity. N is the number original data points; granularity is the value of the
        /// parameters above.
        /// </summary>
        void SetInterpolationGranularity(int iInterpolationGranularityX, int iInterpolationGranularityY);

        /// <summary>
        /// Returns the color and height data interpolation granularity used in horizontal (x-axis) and
        /// vertical (y-axis) direction. The number of interpolation points added is ( N - ( 2 x 1 ) ) x granularity.
        /// </summary>
        void GetInterpolationGranularity(ref int iInterpolationGranularityX, ref int iInterpolationGranularityY);

        /// <summary>
        /// Changes the behaviour for surface outside the scale. If set to true, data outside
        /// the scale is not displayed. If set to false the data is like it is clipped at the intersection
        /// of the scale with the surface.
        /// </summary>
        void SetZScaleRangeClipping(bool bZScaleRangeClipping);

        /// <summary>
        /// Returns the currently valid setting of <link ChartSources_Source__I3DSurface.SetZScaleRangeClipping>SetZScaleRangeClipping</link>.
        /// </summary>
        bool GetZScaleRangeClipping();

        /// <summary>
        /// This method is deprecated it has no effect anymore.
        /// </summary>
        void SetForceGLLegacyMode(bool bForceGLLegacyMode);

        /// <summary>
        /// This method is deprecated it has no effect anymore.
        /// </summary>
        bool GetForceGLLegacyMode();

        /// <summary>
        /// Default is false. Set to true to prevent visualization of missing parts of the 3d shape.
        /// This may cause distorted shapes and should only be used if surface parts appear missing.
        /// </summary>
        void SetAvoidNan(bool bAvoidNan);

        /// <summary>
        /// Returns the current value of <link ChartSources_Source__I3DSurface.SetAvoidNan>SetAvoidNan</link>.
        /// </summary>
        bool GetAvoidNan();

        /// <summary>
        /// Assigns a MeasData2D display item to the surface as matrix for third dimension values.
        /// </summary>
        bool SetData(uint uIndex, string pMeasDataId);

        /// <summary>
        /// Returns the MeasData2D display item currently used as matrix for third dimension values.
        /// </summary>
        string GetData(uint uIndex);

        /// <summary>
        /// Assigns a MeasData2D display item to the surface as matrix for bar widths.
        /// </summary>
        bool SetBarWidthData(uint uIndex, string pMeasDataId);

        /// <summary>
        /// Returns the MeasData2D display item currently used as matrix for bar width values.
        /// </summary>
        string GetBarWidthData(uint uIndex);

        /// <summary>
        /// This method is deprecated, use <link TaldeBex_Carmweb_ChartSources_Source__I3DSurface.SetColorData_overload_3>SetColorData(String)</link> or
        /// <link TaldeBex_Carmweb_ChartSources_Source__I3DSurface.SetColorData_overload_2>SetColorData(uint?,String)</link>
        /// </summary>
        bool SetColorData(uint uIndex, string pMeasDataId);

        /// <summary>
        /// Assigns a MeasData2D display item to the surface as matrix for color values.
        /// </summary>
        bool SetColorData(string pMeasDataId);

        /// <summary>
        /// Returns the MeasData2D display item currently used as matrix for color values.
        /// </summary>
        string GetColorData(uint uIndex);

        /// <summary>
        /// Returns the MeasData2D display item currently used as matrix for color values.
        /// </summary>
        string GetColorData();

        /// <summary>
        /// Assigns a MeasData2D display item to the surface as immatrix.
        /// </summary>
        bool SetTriIndexData(string pMeasDataId);

        /// <summary>
        /// Returns the MeasData2D display item currently set to be the index matrix.
        /// </summary>
        string GetTriIndexData();
        #endregion
    }
}
