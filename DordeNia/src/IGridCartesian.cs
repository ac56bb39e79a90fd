using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// Cartesian grid settings. Each Set that returns bool reports through a one-byte flag whether
    /// the value was accepted.
    /// </summary>
    public interface IGridCartesian
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        // Most specific interface which is subordinate to the plot view system
        // and all ist contained nodes as well if retrieved via QueryResult()
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();

        // Most specific interface which is subordinate to the diagram view system
        // and all ist contained nodes as well if retrieved via QueryResult()
        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

        //////////////////////////////////////////////////////////////////////////////////

        //
        //#### GUI parameter

        // e.g "CStyleLineCartesianGridline"
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetLineStyle(GridType eType, string pStyleId);
        /// <summary>
        /// Each line style is kept per GridType, so major and minor lines can differ.
        /// </summary>
        string GetLineStyle(GridType eType);

        // # of grid lines in any direction
        void SetDivisionCount(int iDivisionCount);
        /// <summary>
        /// The division count is one input to the grid division mode, together with the
        /// per-division span.
        /// </summary>
        int GetDivisionCount();

        // xaxis span per division, yaxes automatically when display is resized or scaled
        void SetPerDivisionSpan(double dPerDivisionSpan);
        /// <summary>
        /// The span applies to the x axis; the y axes follow on their own when the display is
        /// resized or scaled.
        /// </summary>
        double GetPerDivisionSpan();

        // Modes:  "Logarithmic", "Linear", "LinearPhysical" or "PowerLawDecibel"
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetGridScalingMode(string pMode);
        /// <summary>
        /// Returns one of the names accepted by SetGridScalingMode.
        /// </summary>
        string GetGridScalingMode();
        /// <summary>
        /// Fills modes with the accepted scaling names and returns an int, presumably their number.
        /// </summary>
        int GetGridScalingModes(ref List<string> modes);

        // Assignes GridDivisionMode.eGivendPerDivisionIncrement or GridDivisionMode.eGivenDivisionCount
        void SetGridDivisionMode(GridDivisionMode eGridDivisionMode);
        /// <summary>
        /// The division mode chooses whether the division count or the per-division span is the
        /// given value.
        /// </summary>
        GridDivisionMode GetGridDivisionMode();

        // Ideally the value represents the center of the grid
        void SetReferenceValue(double dRefValue);
        /// <summary>
        /// The reference value sits at the grid centre only when the layout allows it.
        /// </summary>
        double GetReferenceValue();

        // Grid lines
        void SetGridVisible(GridType eGridType, [MarshalAs(UnmanagedType.U1)] bool bVisible);
        /// <summary>
        /// Visibility is kept per GridType, like the line styles.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetGridVisible(GridType eGridType);

        //
        //#### GUI selection list index
        //

        // pId is a string path to the plotting engine's coordinate system object that the grid object is assigned to
        // Last set element overrides other settings
        // iIndex = which subordinated grid or the already selected one
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCoordinateSystem(string pId, int iIndex);
        /// <summary>
        /// Returns the coordinate system path that was last set.
        /// </summary>
        string GetCoordinateSystem();

        // delegation, do NOT use
        int GetScaleIndex();

        //#### Additional Optional/Implementation dependent parameters

        // Default setting: 1, values > 1 enforce more often minor lines versus major lines
        // If the distance between 2 parallel lines becomes too small minor lines will be omitted
        // in order to ensure only a small number of lines per division. Also the minor
        // lines in text mode may have a reduced number of significant digits. as a rule the
        // major line crossing block creates the center of the 4 minor lines of its square if
        // the minor number is set to 2
        void SetMinorDivisionCount(int iMinorDivisionCount);
        /// <summary>
        /// With 2, minor lines pass through the centre of each major square. Minor lines may be
        /// dropped when lines get too close.
        /// </summary>
        int GetMinorDivisionCount();

        // Depending on setting: eMajorNumbers, eMajorStrings, eMinorNumbers, eMinorStrings
        // any valid object Id of the described types is permitted as number text resp.
        // number font shown left- or below of grid lines and (major/minor), see sample
        // in predefined template at /ViewManager/SystemDefinition/PlottingSections/
        // ..EngineSections/EngineSection_<i> where typically i=1,2,3
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetUserDefinedData(GridType eGridType, string pId);
        /// <summary>
        /// Returns the object id stored for that GridType.
        /// </summary>
        string GetUserDefinedData(GridType eGridType);

        // Depending on setting: eHideOverlappingElementsOfProperty, eHideOverlappingElementsOfSecondProperty
        // any valid object Id of the described types is permitted, although can't be used
        // together with standard Gridlines but defines the behavior if overlapping elements
        // should occur (Dataline-Label and Grid-Label), and in addition the used font
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetHideOverlappingElementsOfGrid(string pId);
        /// <summary>
        /// The first and second overlap settings are stored separately, each with its own getter.
        /// </summary>
        string GetHideOverlappingElementsOfGrid();
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetHideOverlappingElementsOfSecondGrid(string pId);
        /// <summary>
        /// Second overlap setting, separate from the first.
        /// </summary>
        string GetHideOverlappingElementsOfSecondGrid();

        // Depending on setting: eBeArrow
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAxisLabel(string pId);
        /// <summary>
        /// Returns the axis label object id.
        /// </summary>
        string GetAxisLabel();

        // Depending on setting listed modes in the interface's ILabelProperty description
        // The default is true
        void SetAllowHideLabels([MarshalAs(UnmanagedType.U1)] bool bAllowHideLabels);
        /// <summary>
        /// The default is true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetAllowHideLabels();

        //#### Marked Line Element
        //
        //The Grid object contains count array[0,..,(count-1)] elements.
        //In case of mode eMarkedLine an additional marker for values of
        //Time and/or Scalar Measurement lines
        //are visible for the given array index.

        // will allocate an array of count Marked Line Subobjects
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMarkedLineCount(int iCount);
        /// <summary>
        /// The marked line count sets the size of the per-index arrays used by the visibility and
        /// list members below.
        /// </summary>
        int GetMarkedLineCount();

        // Predefined styles depends on the display system, a typical XML string is:
        // <style backgroundColor="I(255,255,255)" backgroundType="TRANSPARENT" color="I(128,128,128,155)" defaultType="ENABLED" dotSize="1" lineType="SOLID" lineWidth="12880" styleUsed="GLOBAL"/>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMarkedLineStyles(ref List<string> styles);
        /// <summary>
        /// The line styles as set, which may differ from those in use; GetMarkedLineCurrentStyles
        /// reports those in use.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineStyles(ref List<string> styles);
        // Queries which line style is used
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineCurrentStyles(ref List<string> styles);

        // Markers positions
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMarkedLineValues(ref List<double> positions);
        /// <summary>
        /// The positions as set; the current values list only the markers within range and may be
        /// empty.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineValues(ref List<double> positions);
        // Queries the position of currently visible Markers. Could be empty list if no markers are in the range.
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineCurrentValues(ref List<double> positions);

        // Markers visibilities
        void SetMarkedLineVisible(int iIndex, [MarshalAs(UnmanagedType.U1)] bool bVisible);
        /// <summary>
        /// iIndex must lie in 0 to count-1 of the marked line array.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineVisible(int iIndex);

        // Markers Labels visibilities if still visible although marker is off
        void SetMarkedLineLabelVisible(int iIndex, [MarshalAs(UnmanagedType.U1)] bool bVisible);
        /// <summary>
        /// A label can stay visible while its marker is off.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineLabelVisible(int iIndex);

        // Markers Labels colors sets grid font color to the assigned index dependent opaque color or
        // restores the default background setting
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMarkedLineLabelColorFromLine([MarshalAs(UnmanagedType.U1)] bool bColorFromLine);
        /// <summary>
        /// True when label colours come from their lines instead of the default background.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineLabelColorFromLine();

        // Markers Labels styles
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMarkedLineLabelStyles(ref List<string> styles);
        /// <summary>
        /// The label styles as set, as opposed to those in use.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineLabelStyles(ref List<string> styles);
        // Queries which label style is used
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineLabelCurrentStyles(ref List<string> styles);

        // A list of fonts for the marker labels
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMarkedLineLabelFonts(ref List<string> fonts);
        /// <summary>
        /// The label fonts are given as a list of strings.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineLabelFonts(ref List<string> fonts);

        // A list of additional offsets for the marker labels
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetMarkedLineLabelAddOffsets(ref List<CQuantity> offsets);
        /// <summary>
        /// Extra per-label offsets as CQuantity values, added to the default label placement.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetMarkedLineLabelAddOffsets(ref List<CQuantity> offsets);

        // Minimum distance between two minor line's labels measured in major distances
        void SetLineDistanceMin(ref CQuantity quantity);
        /// <summary>
        /// Measured in major line distances.
        /// </summary>
        CQuantity GetLineDistanceMin();

        // Mark/label distance between chosen marked line and chosen visible grid line measured in major distances
        void SetPrefLineDistanceMajor(ref CQuantity quantity);
        /// <summary>
        /// Measured in major line distances.
        /// </summary>
        CQuantity GetPrefLineDistanceMajor();

        //#### Miscellaneous

        void SetModuloValue(float fModuloVal);
        /// <summary>
        /// The modulo value is a float, while the other grid values are doubles.
        /// </summary>
        float GetModuloValue();

        /// <summary>
        /// The gap line and gap fill styles take style ids, in the same way as SetLineStyle.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetGapLineStyle(string pStyleId);
        /// <summary>
        /// Returns the gap line style id.
        /// </summary>
        string GetGapLineStyle();

        /// <summary>
        /// The gap fill style is separate from the gap line style.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetGapFillStyle(string pStyleId);
        /// <summary>
        /// Returns the gap fill style id.
        /// </summary>
        string GetGapFillStyle();
    }

}
