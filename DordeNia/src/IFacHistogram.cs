namespace DordeNia
{
    /// <summary>
    /// Facility interface for a histogram chart object. It covers identity, visibility, style,
    /// orientation and per-bar texts.
    /// </summary>
    public interface
    IFacHistogram
    {
        /// <summary> Returns a smart pointer to base object interface </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        /// <summary> Returns facility interface on internal histogram data structure </summary>
        IFacData Data();

        // identification
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetChartId(
            string pId
        );

        /// <summary>
        /// Counterpart to SetChartId, which reports success as a U1 bool.
        /// </summary>
        string GetChartId();

        void SetVisible(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bVisible
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetVisible();

        /// <summary>
        /// Exists alongside GetVisible. Both take no arguments and return a U1 bool.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool IsVisible();

        void SetLegendTitle(
            ref string wsLegendTitle
        );

        string GetLegendTitle();

        /// <summary>
        /// Drag behaviour for the histogram, using the shared FacDragMode enumeration.
        /// </summary>
        void SetHistogramDragMode(
            FacDragMode eFacDragMode
        );

        FacDragMode GetHistogramDragMode();

        // histogram specific

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetStyleIndex(
            int iStyleIndex
        );

        int GetStyleIndex();

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetBarOrientation(
            FacBarOrientation eBarOrientation
        );

        FacBarOrientation GetBarOrientation();

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetRepresentationMode(
            FacRepresentationMode eRepresentationMode
        );

        FacRepresentationMode GetRepresentationMode();

        /// <summary>
        /// Number of text groups per bar. The *Count mentioned in the bar-text parameter comments
        /// refers to this value: each uIndex column is split into this many sub-indices.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetBarTextGroupsCount(
            uint uBarTextGroupsCount
        );

        uint GetBarTextGroupsCount();

        // transfer of multiple bar texts per bar
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetBarTexts(
            uint uIndex,
                // Refers to tan index column,
                // which is divided into *Count sub indizes
            ref System.Collections.Generic.List<string> vect
        );

        // transfer of multiple bar text positions per bar
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetBarTexts(
            uint uIndex,
                // Refers to tan index column,
                // which is divided into *Count sub indizes
            ref System.Collections.Generic.List<string> vect// (in, out)
        );

        /// <summary>
        /// Integer positions for the texts of column uIndex, indexed the same way as SetBarTexts.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetBarTextPositions(
            uint uIndex,
                // Refers to tan index column,
                // which is divided into *Count sub indizes
            ref System.Collections.Generic.List<int> vect
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetBarTextPositions(
            uint uIndex,
                // Refers to tan index column,
                // which is divided into *Count sub indizes
            ref System.Collections.Generic.List<int> vect// (in, out)
        );

        /// <summary>
        /// Text orientation is set per column index. GetBarTextOrientation returns it through a ref
        /// parameter and reports success.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetBarTextOrientation(
            uint uIndex,
            FacBarTextOrientation eBarTextOrientation
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetBarTextOrientation(
            uint uIndex,
            ref FacBarTextOrientation eBarTextOrientation // (out)
        );

        /// <summary> Returns a smart pointer to histogram interface </summary>
        CSmartPtr_CHistogram_IHistogram GetSPHistogram();

        /// <summary> Returns a smart pointer to line style resource table interface </summary>
        CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPLineStyleTable();

        /// <summary> Returns a smart pointer to fill style resource table interface </summary>
        CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPFillStyleTable();
    }
}
