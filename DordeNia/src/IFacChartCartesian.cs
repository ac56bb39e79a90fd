/*
 * Declares the members of a cartesian chart placed in a layout grid. Members cover its cell
 * position and adjustment groups, visibility, indents and axis label placement. Scale ranges are
 * set manually or automatically, with autoscale regions and minimum ranges, scale gaps and
 * segments. Grid division, titles and units, multi-axis order and zoom groups follow, then
 * smart-pointer getters for layout cells and child objects. Per-axis members take a
 * FacScaleOrientation that selects the axis, while others take separate X and Y arguments in one
 * call. Lists travel by ref, so an implementation may fill or replace them.
 */
using System.Collections.Generic;
using System.Runtime.InteropServices;



namespace DordeNia
{
    public interface IFacChartCartesian
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        /// <summary>
        /// Row comes before column in both SetCellPos and GetCellPos, and both values are unsigned.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCellPos(uint uCellRowPos, uint uCellColPos);
        void GetCellPos(ref uint uCellRowPos, ref uint uCellColPos);

        // Change the adjustment groups
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCellAdjustmentGroup(uint uRowAdjustGroup, uint uColAdjustGroup);
        void GetCellAdjustmentGroup(ref uint uRowAdjustGroup, ref uint uColAdjustGroup);

        // Activate the FAC curves and additional elements for this object
        void SetVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisible();

        // Gaps between frame and diagram area
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        /// <summary>
        /// Indents run left, top, right, bottom and are passed by ref to both setter and getter,
        /// while only the setter returns a U1 bool.
        /// </summary>
        void GetIndents(ref CQuantity left, ref CQuantity top, ref  CQuantity right, ref CQuantity bottom);

        // Alignment of axis labels
        void SetAxisLabelPosition(FacAxisLabelPosition eXAxisLabelPosition, FacAxisLabelPosition eYAxisLabelPosition);

        void GetAxisLabelPosition(ref FacAxisLabelPosition eXAxisLabelPosition, ref FacAxisLabelPosition eYAxisLabelPosition);

        //Scaling Range and Type
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeManually(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax);
        /// <summary>
        /// This overload sets a FacScaleType together with the range; the shorter overload above
        /// has no type argument.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeManually(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeAutomatically(FacScaleOrientation eScaleOrientation);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeAutomatically(FacScaleOrientation eScaleOrientation, FacScaleType eFacScaleType);
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsScaleRangeSetAutomatically(FacScaleOrientation eScaleOrientation);
        /// <summary>
        /// Returns min, max, scale type and the automatic flag in one call through ref arguments;
        /// the ref bool here carries a U1 attribute.
        /// </summary>
        void GetScaleRange(FacScaleOrientation eScaleOrientation, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, [MarshalAs(UnmanagedType.U1)] ref bool bIsSetAutomatically);

        // Scaling Manager
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAutoscaleRegion(FacScaleOrientation eScaleOrientation, double dViewMinShare, double dViewMinShareMin, double dViewMinShareMax, double dViewMaxShare, double dViewMaxShareMin, double dViewMaxShareMax, double dTimeoutMS);
        /// <summary>
        /// The arguments are the view share for min and max, each followed by its own lower and
        /// upper bound, then a timeout named in milliseconds but typed as a double. The order is
        /// the same in setter and getter.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAutoscaleRegion(FacScaleOrientation eScaleOrientation, ref double dViewMinShare, ref double dViewMinShareMin, ref double dViewMinShareMax, ref double dViewMaxShare, ref double dViewMaxShareMin, ref double dViewMaxShareMax, ref double dTimeoutMS);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAutoscaleMinRange(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAutoscaleMinRange(FacScaleOrientation eScaleOrientation, ref double dScaleMin, ref double dScaleMax);
        /// <summary>
        /// Unlike the members around it, the X range constraint takes no orientation argument.
        /// </summary>
        void SetAutoscaleXRangeConstraint(FacAutoscaleXRangeConstraint eAutoscaleXRangeConstraint);
        FacAutoscaleXRangeConstraint GetAutoscaleXRangeConstraint();
        /// <summary>
        /// TriggerAutoscale takes no axis and returns nothing.
        /// </summary>
        void TriggerAutoscale();

        // Scaling Gaps
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleGaps(FacScaleOrientation eScaleOrientation, ref List<double> vScaleGaps);
        /// <summary>
        /// Gap and segment lists are passed by ref, so the getter may fill the caller's list or
        /// hand back a new one. Because List&lt;double&gt; is a reference type, even the setter can
        /// change the list the caller still holds.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetScaleGaps(FacScaleOrientation eScaleOrientation, ref List<double> vScaleGaps);
        /// <summary>
        /// Takes one gap as a min and max pair, where SetScaleGaps takes a whole list.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool AddScaleGap(FacScaleOrientation eScaleOrientation, double dGapMin, double dGapMax);

        // Scaling Segments
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleSegments(FacScaleOrientation eScaleOrientation, ref List<double> vScaleSegments);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetScaleSegments(FacScaleOrientation eScaleOrientation, ref List<double> vScaleSegments);

        // GridDivisionManager
        void SetGridDivisionMode(FacGridDivisionMode eXGridDivisionMode, FacGridDivisionMode eYGridDivisionMode);
        void GetGridDivisionMode(ref FacGridDivisionMode eXGridDivisionMode, ref FacGridDivisionMode eYGridDivisionMode);

        //Label to Units
        void SetChartTitle(ref string wsChartTitle);
        string GetChartTitle();
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAxisTitle(ref string wsXAxisTitle, ref string wsYAxisTitle);
        void GetAxisTitle(ref string wsXAxisTitle, ref string wsYAxisTitle);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLabelUnitString(ref string wsXUnitString, ref string wsYUnitString);
        void GetLabelUnitString(ref string wsXUnitString, ref string wsYUnitString);
        void SetLabelPrefixNotation(FacPrefixNotation eXPrefixNotation, FacPrefixNotation eYPrefixNotation);
        void GetLabelPrefixNotation(ref FacPrefixNotation eXPrefixNotation, ref FacPrefixNotation eYPrefixNotation);

        //Multi Axis Management
        void SetMultiAxisOrder(int iXAxisOrder, int iYAxisOrder);
        void GetMultiAxisOrder(ref int iXAxisOrder, ref int iYAxisOrder);

        /// <summary>
        /// SetZoomGroups takes one group per axis and SetZoomGroup a single value; only the
        /// per-axis form has a matching getter.
        /// </summary>
        void SetZoomGroups(int iZoomGroupX, int iZoomGroupY);
        void SetZoomGroup(int iZoomGroup);
        void GetZoomGroups(ref int iZoomGroupX, ref int iZoomGroupY);

        // GetLayoutCell
        CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell();
        /// <summary>
        /// There is one layout cell for the diagram and one for each axis label, chosen by
        /// orientation.
        /// </summary>
        CSmartPtr_CLayoutCell_ILayoutCell GetSPAxisLabelLayoutCell(FacScaleOrientation eScaleOrientation);

        // GetChildObject
        CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground();
        CSmartPtr_CDiagramArea_IDiagramArea GetSPDiagramArea();
        CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian GetSPCoordinateSystem();
        /// <summary>
        /// The scale, grid, axis label and label formatter getters take an orientation, while
        /// background, diagram area, coordinate system and title rectangle do not.
        /// </summary>
        CSmartPtr_CScale_IScale GetSPScale(FacScaleOrientation eScaleOrientation);
        CSmartPtr_CGridCartesian_IGridCartesian GetSPGrid(FacScaleOrientation eScaleOrientation);
        CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel(FacScaleOrientation eScaleOrientation);
        CSmartPtr_CLabelFormatter_ILabelFormatter GetSPLabelFormatter(FacScaleOrientation eScaleOrientation);
        CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle();
    }
}
