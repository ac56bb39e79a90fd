/*
 * Declares the contract for a 3D Cartesian chart. It covers layout cell placement, visibility,
 * indents and camera direction. Scale ranges per 3D orientation can be set manually or
 * automatically, with autoscale regions, minimum ranges and an explicit trigger. X, Y and Z grid
 * division, titles, unit strings and prefix notation are configured per axis. A set of accessors
 * returns smart-pointer wrappers for the underlying layout cell, background, diagram area,
 * coordinate system, scales, grids, axis labels, label formatters and title rectangle. Bool
 * parameters and returns cross as single bytes (U1).
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface IFac3DChartCartesian
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCellPos(uint uCellRowPos, uint uCellColPos);

        void GetCellPos(ref uint uCellRowPos, ref uint uCellColPos);

        void SetVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisible();

        /// <summary>
        /// All four indents are CQuantity values passed by ref; the bool result reports whether
        /// they were accepted.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        /// <summary>
        /// The angles are passed as a polar theta and an azimuth phi; the getter below returns the
        /// same pair through refs.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCameraDirection(double dPolarTheta, double dAzimuthPhi);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetCameraDirection(ref double dPolarTheta, ref double dAzimuthPhi);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeManually(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax);

        /// <summary>
        /// This overload also takes a FacScaleType; the shorter overload above omits it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeManually(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeAutomatically(FacScaleOrientation3D eScaleOrientation3D);

        /// <summary>
        /// This overload also takes a FacScaleType; the shorter overload above omits it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeAutomatically(FacScaleOrientation3D eScaleOrientation3D, FacScaleType eFacScaleType);

        [return: MarshalAs(UnmanagedType.U1)]
        bool IsScaleRangeSetAutomatically(FacScaleOrientation3D eScaleOrientation3D);

        /// <summary>
        /// bIsSetAutomatically is passed as one byte (U1), like the bool returns.
        /// </summary>
        void GetScaleRange(FacScaleOrientation3D eScaleOrientation3D, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, [MarshalAs(UnmanagedType.U1)] ref bool bIsSetAutomatically);

        /// <summary>
        /// Each view share comes with its own min and max bound, for six share values in all,
        /// followed by a timeout in milliseconds. All apply to the one orientation given.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAutoscaleRegion(FacScaleOrientation3D eScaleOrientation3D, double dViewMinShare, double dViewMinShareMin, double dViewMinShareMax, double dViewMaxShare, double dViewMaxShareMin, double dViewMaxShareMax, double dTimeoutMS);

        /// <summary>
        /// This getter mirrors SetAutoscaleRegion and returns all seven values through ref
        /// parameters.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAutoscaleRegion(FacScaleOrientation3D eScaleOrientation3D, ref double dViewMinShare, ref double dViewMinShareMin, ref double dViewMinShareMax, ref double dViewMaxShare, ref double dViewMaxShareMin, ref double dViewMaxShareMax, ref double dTimeoutMS);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAutoscaleMinRange(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAutoscaleMinRange(FacScaleOrientation3D eScaleOrientation3D, ref double dScaleMin, ref double dScaleMax);

        /// <summary>
        /// TriggerAutoscale takes no arguments, so it acts on the chart as a whole rather than on a
        /// single orientation.
        /// </summary>
        void TriggerAutoscale();

        /// <summary>
        /// One division mode is given for each of X, Y and Z, in that order.
        /// </summary>
        void SetGridDivisionMode(FacGridDivisionMode eXGridDivisionMode, FacGridDivisionMode eYGridDivisionMode, FacGridDivisionMode eZGridDivisionMode);

        void GetGridDivisionMode(ref FacGridDivisionMode eXGridDivisionMode, ref FacGridDivisionMode eYGridDivisionMode, ref FacGridDivisionMode eZGridDivisionMode);

        void SetChartTitle(ref string wsChartTitle);

        String GetChartTitle();

        /// <summary>
        /// The three titles are passed by ref in X, Y, Z order; the bool result reports whether
        /// they were applied.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAxisTitle(ref String wsXAxisTitle, ref String wsYAxisTitle, ref String wsZAxisTitle);

        void GetAxisTitle(ref String wsXAxisTitle, ref String wsYAxisTitle, ref String wsZAxisTitle);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLabelUnitString(ref String wsXUnitString, ref String wsYUnitString, ref String wsZUnitString);

        void GetLabelUnitString(ref String wsXUnitString, ref String wsYUnitString, ref String wsZUnitString);

        void SetLabelPrefixNotation(FacPrefixNotation eXPrefixNotation, FacPrefixNotation eYPrefixNotation, FacPrefixNotation eZPrefixNotation);

        void GetLabelPrefixNotation(ref FacPrefixNotation eXPrefixNotation, ref FacPrefixNotation eYPrefixNotation, ref FacPrefixNotation eZPrefixNotation);

        /// <summary>
        /// The GetSP accessors return smart-pointer wrappers to sub-objects. Those keyed by
        /// FacScaleOrientation3D return the one for that orientation.
        /// </summary>
        CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell();

        CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground();

        CSmartPtr_C3DDiagramArea_I3DDiagramArea GetSP3DDiagramArea();

        CSmartPtr_C3DCoordinateSystemCartesian_I3DCoordinateSystemCartesian GetSP3DCoordinateSystem();

        CSmartPtr_CScale_IScale GetSPScale(FacScaleOrientation3D eScaleOrientation3D);

        CSmartPtr_C3DGridCartesian_I3DGridCartesian GetSP3DGrid(FacScaleOrientation3D eScaleOrientation3D);

        CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel(FacScaleOrientation3D eScaleOrientation3D);

        CSmartPtr_CLabelFormatter_ILabelFormatter GetSPLabelFormatter(FacScaleOrientation3D eScaleOrientation3D);

        CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle();
    }
}
