/*
 * Declares the contract for a displayable chart object. It gives access to the object's base and
 * context-group wrappers and a layer and coordinate-system binding by string id. It also covers
 * hit-test and drag/drop settings, legend text and ordering, autoscale participation, per-item
 * selection style and position overrides, and hot-spot access. Several queries find the nearest,
 * next or interpolated data values. Every bool parameter and return carries a U1 marshalling
 * attribute, so each crosses as one byte. Most multi-value results come back through ref
 * parameters rather than return values.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
    public interface IDisplayObject
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        void SetLayerDescription(string pId);

        string GetLayerDescription();

        /// <summary>
        /// The bool result reports the outcome of binding to the coordinate system named by pId.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCoordinateSystem(string pId);

        string GetCoordinateSystem();

        /// <summary>
        /// Both limits are written back through the ref parameters dMinValue and dMaxValue; the
        /// method returns nothing.
        /// </summary>
        void GetPeriodLimits(int iScaleIndex, double dPeriodNr, ref double dMinValue, ref double dMaxValue);

        /// <summary>
        /// The mapped value comes back only through the ref parameter dMappedValue.
        /// </summary>
        void MapValueToPeriodNr(int iScaleIndex, double dPeriodNr, double dValue, ref double dMappedValue);

        void SetEnableHitTest([MarshalAs(UnmanagedType.U1)] bool bSet);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetEnableHitTest();

        void SetDragAction(DragAction eDragAction);

        DragAction GetDragAction();

        void SetDragLeaveAction(DragLeaveAction eDragLeaveAction);

        DragLeaveAction GetDragLeaveAction();

        void SetDropAction(DropAction eDropAction);

        DropAction GetDropAction();

        /// <summary>
        /// The title string is passed by ref, so an implementation may replace the caller's
        /// variable; strings are immutable, so the text itself cannot change in place.
        /// </summary>
        void SetLegendTitle(ref string title);

        string GetLegendTitle();

        string GetFormattedLegendTitle();

        void SetLegendGroup(int iLegendGroup);

        int GetLegendGroup();

        void SetLegendOrderValue(int iLegendOrderValue);

        int GetLegendOrderValue();

        void SetExcludeFromAutoscale([MarshalAs(UnmanagedType.U1)] bool bSet);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetExcludeFromAutoscale();

        void SetAutoscaleDirection(AutoscaleDirection eAutoscaleDirection);

        AutoscaleDirection GetAutoscaleDirection();

        void SetAutoscaleXRangeConstraint(AutoscaleXRangeConstraint eAutoscaleXRangeConstraint);

        AutoscaleXRangeConstraint GetAutoscaleXRangeConstraint();

        void SetAutoscaleIgnoreHiddenPoints([MarshalAs(UnmanagedType.U1)] bool bAutoscaleIgnoreHiddenPoints);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAutoscaleIgnoreHiddenPoints();

        /// <summary>
        /// The style index and the getter below are keyed by nItemIndex, so each item can keep its
        /// own selection style.
        /// </summary>
        void SetSelectStyleIndex(uint uStyleIndex, int nItemIndex);

        uint GetSelectStyleIndex(int nItemIndex);

        int GetCurrentSelectedIndex();

        void SetOverridePosition(double dX, double dY, int nItemIndex);

        /// <summary>
        /// This is the 3D counterpart of SetOverridePosition, with a Z coordinate added before the
        /// item index.
        /// </summary>
        void SetOverridePosition3D(double dX, double dY, double dZ, int nItemIndex);

        /// <summary>
        /// bKeepPeriod crosses as one byte (U1), as does every bool in this interface.
        /// </summary>
        void SetNormalPosition(int nItemIndex, [MarshalAs(UnmanagedType.U1)] bool bKeepPeriod);

        CPoint_float GetHotSpotPosition(int iItemIndex);

        /// <summary>
        /// All four results come back through ref parameters: two coordinates and the current X and
        /// Y period numbers.
        /// </summary>
        void GetPhysicalHotSpotPosition(int iItemIndex, ref double dX, ref double dY, ref double dCurrentXPeriod, ref double dCurrentYPeriod);

        void GetPhysicalHotSpotPosition3D(int iItemIndex, ref double dX, ref double dY, ref double dZ);

        CoordinateType GetHotSpotCoordinateType();

        [return: MarshalAs(UnmanagedType.U1)]
        bool CanMovePixelHotSpot();

        /// <summary>
        /// The position is passed by ref, and the bool result reports whether it was applied;
        /// CanMovePixelHotSpot above is the related query.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetHotSpotPosition(int iItemIndex, ref CPoint_float fPos);

        /// <summary>
        /// The inputs are dXInput, dYInput, the X limits and the two mode enums. The interpolated
        /// Y, nearest X and Y at that X come back through the three ref doubles. The U1 bool
        /// reports whether a result was found.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetNearestValues(double dXInput, ref double dYInterpolated, ref double dXNearest, ref double dYForNearestX, GetNearestYYMode eGetNearestYYMode, double dXLimitMin, double dXLimitMax, double dYInput, GetNearestMouseMode eGetNearestMouseMode);

        /// <summary>
        /// iMeasDataIndex is a ref parameter, so it supplies the starting index and can be updated
        /// alongside iIncr. The X and Y values come back through dX and dY.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetNextValue(ref int iMeasDataIndex, int iIncr, ref double dX, ref double dY, GetNearestYYMode eGetNearestYYMode, double dXLimitMin, double dXLimitMax, GetNearestMouseMode eGetNearestMouseMode);

        int GetValueIndexCount();

        /// <summary>
        /// dX, dY and dZ are ref parameters, so they can both carry the query point in and return
        /// the nearest values. The three follow flags and the X/Y limits constrain the search.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetNearestValues3D(ref double dX, ref double dY, ref double dZ, [MarshalAs(UnmanagedType.U1)] bool bFollowXPoints, [MarshalAs(UnmanagedType.U1)] bool bFollowYPoints, [MarshalAs(UnmanagedType.U1)] bool bFollowZValues, double dXLimitMin, double dXLimitMax, double dYLimitMin, double dYLimitMax, GetNearestYYMode eGetNearestZZMode);

        [return: MarshalAs(UnmanagedType.U1)]
        bool GetNearestValues3DByPixel(ref CPoint_float pos, ref double dX, ref double dY, ref double dZ, [MarshalAs(UnmanagedType.U1)] bool bFollowXPoints, [MarshalAs(UnmanagedType.U1)] bool bFollowYPoints);

        /// <summary>
        /// Unlike the lookup methods above, this one returns its value directly, so it cannot
        /// signal failure through a bool.
        /// </summary>
        double GetInterpolatedValue(double dX, GetNearestYYMode eGetNearestYYMode);

        double GetXFromYValue(double dY, double dXMin, double dXMax, GetNearestYYMode eGetNearestYYMode);
    }
}
