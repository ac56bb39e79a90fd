/*
 * Declares the contract for a spherical 3D chart whose settings are mostly read and written
 * through paired Set and Get methods, with the getters filling caller-supplied ref arguments
 * instead of returning values. The MarshalAs U1 attributes on every bool return and bool parameter
 * make each bool cross as a single byte, which fits the signatures to a native call boundary.
 * Scale ranges, scales, grids, axis labels and label formatters are picked by a
 * FacScaleOrientation3D value. The autoscale regions, minimum autoscale range, grid division mode,
 * unit string and prefix notation take no orientation. Child parts of the chart come back as smart
 * pointer wrapper types.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Spherical 3D chart; autoscale, grid, unit and prefix settings take no orientation and cover
    /// the radius.
    /// </summary>
    public interface IFac3DChartSpherical
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        /// <summary>
        /// Row and column are unsigned, so a negative position cannot be passed at all.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCellPos(uint uCellRowPos, uint uCellColPos);

        void GetCellPos(ref uint uCellRowPos, ref uint uCellColPos);

        void SetVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetVisible();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        /// <summary>
        /// The four quantities are filled in the same left, top, right, bottom order that
        /// SetIndents takes.
        /// </summary>
        void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCameraDirection(double dPolarTheta, double dAzimuthPhi);

        /// <summary>
        /// This getter returns a bool, unlike GetCellPos and GetIndents, so a caller can tell
        /// whether the two angles were written.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetCameraDirection(ref double dPolarTheta, ref double dAzimuthPhi);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeManually(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeManually(FacScaleOrientation3D eScaleOrientation3D, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType);

        /// <summary>
        /// The second overload also takes a scale type, matching the four-argument
        /// SetScaleRangeManually.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeAutomatically(FacScaleOrientation3D eScaleOrientation3D);

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetScaleRangeAutomatically(FacScaleOrientation3D eScaleOrientation3D, FacScaleType eFacScaleType);

        [return: MarshalAs(UnmanagedType.U1)]
        bool IsScaleRangeSetAutomatically(FacScaleOrientation3D eScaleOrientation3D);

        /// <summary>
        /// bIsSetAutomatically is passed as one byte (U1), like the bool returns.
        /// </summary>
        void GetScaleRange(FacScaleOrientation3D eScaleOrientation3D, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, [MarshalAs(UnmanagedType.U1)] ref bool bIsSetAutomatically);

        /// <summary>
        /// Autoscale region for the maximum radius share, with its allowed range and a timeout in
        /// milliseconds.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAutoscaleRegion(double dRMaxShare, double dRMaxShareMin, double dRMaxShareMax, double dTimeoutMS);

        /// <summary>
        /// Fills the four values in the same order SetAutoscaleRegion takes them, the timeout last.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAutoscaleRegion(ref double dRMaxShare, ref double dRMaxShareMin, ref double dRMaxShareMax, ref double dTimeoutMS);

        /// <summary>
        /// Counterpart of SetAutoscaleRegion for the minimum radius share.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAutoscaleRegionRMin(double dRMinShare, double dRMinShareMin, double dRMinShareMax, double dTimeoutMS);

        /// <summary>
        /// Reads back the minimum radius share values in the order SetAutoscaleRegionRMin takes
        /// them.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAutoscaleRegionRMin(ref double dRMinShare, ref double dRMinShareMin, ref double dRMinShareMax, ref double dTimeoutMS);

        /// <summary>
        /// Minimum autoscale range without an orientation argument.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAutoscaleMinRange(double dScaleMin, double dScaleMax);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAutoscaleMinRange(ref double dScaleMin, ref double dScaleMax);

        /// <summary>
        /// Takes no arguments and returns nothing, so unlike the Set calls it gives the caller no
        /// success flag.
        /// </summary>
        void TriggerAutoscale();

        /// <summary>
        /// A single grid division mode for the whole chart.
        /// </summary>
        void SetGridDivisionMode(FacGridDivisionMode eGridDivisionMode);

        void GetGridDivisionMode(ref FacGridDivisionMode eGridDivisionMode);

        /// <summary>
        /// The title goes in by ref, yet GetChartTitle returns it as a value rather than through a
        /// ref argument.
        /// </summary>
        void SetChartTitle(ref string wsChartTitle);

        String GetChartTitle();

        /// <summary>
        /// Takes three axis titles even though the unit string and prefix notation take only one
        /// value.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAxisTitle(ref String wsXAxisTitle, ref String wsYAxisTitle, ref String wsZAxisTitle);

        void GetAxisTitle(ref String wsXAxisTitle, ref String wsYAxisTitle, ref String wsZAxisTitle);

        /// <summary>
        /// One unit string for the whole chart.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLabelUnitString(ref String wsUnitString);

        void GetLabelUnitString(ref String wsUnitString);

        void SetLabelPrefixNotation(FacPrefixNotation ePrefixNotation);

        void GetLabelPrefixNotation(ref FacPrefixNotation ePrefixNotation);

        CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell();

        CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground();

        CSmartPtr_C3DDiagramArea_I3DDiagramArea GetSP3DDiagramArea();

        CSmartPtr_C3DCoordinateSystemSpherical_I3DCoordinateSystemSpherical GetSP3DCoordinateSystem();

        CSmartPtr_CScale_IScale GetSPScale(FacScaleOrientation3D eScaleOrientation3D);

        /// <summary>
        /// Keyed by orientation and typed as the cartesian grid wrapper, although the grid division
        /// mode is a single setting for the chart.
        /// </summary>
        CSmartPtr_C3DGridCartesian_I3DGridCartesian GetSP3DGrid(FacScaleOrientation3D eScaleOrientation3D);

        CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel(FacScaleOrientation3D eScaleOrientation3D);

        CSmartPtr_CLabelFormatter_ILabelFormatter GetSPLabelFormatter(FacScaleOrientation3D eScaleOrientation3D);

        CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle();
    }
}
