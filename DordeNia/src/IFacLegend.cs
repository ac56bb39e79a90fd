/*
 * Declares the settings of a chart legend: identification, horizontal and vertical placement,
 * visibility and title. It also covers the chart ids and object types it lists, their order rule,
 * and texts for histogram fill and edge styles. Sizing is set by column count, width and height
 * shares and CQuantity minimums. Lists are passed by ref, and the GetSP methods return smart
 * pointers to the legend and its layout cell.
 */
namespace DordeNia
{
    public interface
    IFacLegend
    {
        /// <summary> Returns a smart pointer to base object interface </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        // identification
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetChartId(
            string pId
        );

        string GetChartId();

        void SetHorizontalPosition(
            FacLegendHorizontalPosition eFacLegendHorizontalPosition // (in)
        );

        FacLegendHorizontalPosition GetHorizontalPosition();

        void SetVerticalPosition(
            FacLegendVerticalPosition eFacLegendVerticalPosition // (in)
        );

        FacLegendVerticalPosition GetVerticalPosition();

        void SetVisible(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]
                bool bVisible
        );

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetVisible();

        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool IsVisible();

        /// <summary>
        /// The title is passed by ref while SetChartId takes its string by value, so at the call
        /// the title must be held in a variable.
        /// </summary>
        void SetLegendTitle(
            ref string wsLegendTitle
        );

        string GetLegendTitle();

        // We need a Legend-Chart-Array to build the Legend next time.
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetLegendChartIds(
            ref System.Collections.Generic.List<string> ChartIds
        );

        /// <summary>
        /// The list getters return void, so the result arrives only through the ref list and no
        /// status is reported.
        /// </summary>
        void GetLegendChartIds(
            ref System.Collections.Generic.List<string> ChartIds // (in, out)
        );

        /// <summary>
        /// Object types are plain ints rather than an enum, so any int value compiles here.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetLegendObjectTypes(
            ref System.Collections.Generic.List<int> ObjectTypes // (in)
        );

        void GetLegendObjectTypes(
            ref System.Collections.Generic.List<int> ObjectTypes // (in, out)
        );

        void SetLegendObjectOrderRule(
            FacLegendObjectOrderRule eFacLegendObjectOrderRule // (in)
        );

        FacLegendObjectOrderRule GetLegendObjectOrderRule();

        void SetHistogramFillStyleTexts(
            ref System.Collections.Generic.List<string> HistFillStyleTexts // (in)
        );

        // Texts for the Histogram bars
        void GetHistogramFillStyleTexts(
            ref System.Collections.Generic.List<string> HistFillStyleTexts // (in, out)
        );

        void SetHistogramEdgeStyleTexts(
            ref System.Collections.Generic.List<string> HistEdgeStyleTexts // (in)
        );

        // Texts for the Histogram bars
        void GetHistogramEdgeStyleTexts(
            ref System.Collections.Generic.List<string> HistEdgeStyleTexts
        ); // (in, out)

        void SetColumnCount(
            uint uColCount // (in)
        );

        uint GetColumnCount();

        /// <summary>
        /// The width and height shares are plain doubles whose range the signature does not limit.
        /// </summary>
        void SetMaxWidthShare(
            double dMaxWidthShare // (in)
        );

        double GetMaxWidthShare();

        void SetMaxHeightShare(
            double dMaxHeightShare // (in)
        );

        double GetMaxHeightShare();

        /// <summary>
        /// Minimum sizes go in as CQuantity values passed by ref, while their getters return a
        /// CQuantity directly.
        /// </summary>
        void SetEntryMinTextWidth(
            ref CQuantity minWidth // (in)
        );

        CQuantity GetEntryMinTextWidth();

        void SetMinIconSize(
            ref CQuantity MinIconSize // (in)
        );

        CQuantity GetMinIconSize();

        CSmartPtr_CLegend_ILegend GetSPLegend();

        CSmartPtr_CLayoutCell_ILayoutCell GetSPLegendLayoutCell();
    }
}
