using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>
    /// IAxisLabel controls the fonts, styles, formatters, ticks and unit label of one axis. Many of
    /// its members take a GridType argument, so each grid type keeps its own value and a setting
    /// made for one grid type does not change another. Boundary labels and gap labels have their
    /// own separate members and do not take GridType. Setters that take an id return bool, and the
    /// summaries below describe fallbacks for an invalid id. Labels fall back to the primary UI
    /// font or the colour for black, while an invalid tick, axis or border style id turns that
    /// element off.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Style", "CA1200:AvoidUsingCrefTagsWithAFullyQualifiedType", Justification="Only 'see cref' to native interface's methods.")]
    public interface IAxisLabel
    {
        #region ALREADY AVAILABLE FROM 'CRtfValueItem'

        /// <summary>
        /// This accessor returns the base object wrapper for the axis label.
        /// </summary>
        CSmartPtr_CBaseObject_IBaseObject BaseObject();

        #endregion ALREADY AVAILABLE FROM 'CRtfValueItem'


        #region ALREADY AVAILABLE FROM 'CRtfNamedItem'

        /// <summary>
        /// This accessor returns the context group that resolves the font, style and formatter ids
        /// passed to the setters of this interface.
        /// </summary>
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        
        #endregion ALREADY AVAILABLE FROM 'CRtfNamedItem'

        #region ALREADY AVAILABLE FROM 'CRtfLogicalItem'

        /// <summary>
        /// This accessor returns the display object wrapper, which holds the behaviour shared by
        /// every display item.
        /// </summary>
        CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

        #endregion ALREADY AVAILABLE FROM 'CRtfLogicalItem'


        #region ALREADY AVAILABLE FROM 'CRtfRect'

        /// <summary>
        /// This accessor repeats a member of the rectangle base and returns the layoutable object
        /// wrapper. The placement of the axis inside the layout is handled through that wrapper.
        /// </summary>
        CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

        #endregion ALREADY AVAILABLE FROM 'CRtfRect'


        #region IAxisLabel Members

        /// <summary>
        /// Sets the font used for labels. If an invalid font handle is selected the label is
        /// by default displayed in primary UI font.
        /// </summary>
        bool SetLabelFont(GridType eType, string pFontId);

        /// <summary>
        /// Returns the id of the currently used font for labels.
        /// </summary>
        string GetLabelFont(GridType eType);

        /// <summary>
        /// Sets the boundary label font.
        /// </summary>
        bool SetBoundaryLabelFont(string pFontId);

        /// <summary>
        /// Returns the id of the boundary label font.
        /// </summary>
        string GetBoundaryLabelFont();

        /// <summary>
        /// Sets the gap label font.
        /// </summary>
        bool SetGapLabelFont(string pFontId);

        /// <summary>
        /// Returns the id of the gap label font.
        /// </summary>
        string GetGapLabelFont();

        /// <summary>
        /// Sets a style used for displaying the labels. If an invalid style handle is selected the
        /// syntactic color defined for 'black' is used.
        /// </summary>
        bool SetLabelStyle(GridType eType, string pStyleId);

        /// <summary>
        /// Returns the id of the currently used style for labels.
        /// </summary>
        string GetLabelStyle(GridType eType);

        /// <summary>
        /// Sets a style used for displaying the boundary labels. If an invalid style handle is selected the
        /// syntactic color defined for 'black' is used.
        /// </summary>
        bool SetBoundaryLabelStyle(string pStyleId);

        /// <summary>
        /// Returns the id of the currently used style for boundary labels.
        /// </summary>
        string GetBoundaryLabelStyle();

        /// <summary>
        /// Sets a style used for displaying the gap labels. If an invalid style handle is selected the
        /// syntactic color defined for 'black' is used.
        /// </summary>
        bool SetGapLabelStyle(string pStyleId);

        /// <summary>
        /// Returns the id of the currently used style for gap labels.
        /// </summary>
        string GetGapLabelStyle();

        /// <summary>
        /// If activated the axis background colour(see <link ChartSources_Source__IAxisLabel_CRsColor.SetLabelExtendedBackgroundStyle>IAxisLabel::SetLabelExtendedBackgroundStyle</link>)
        /// is used in a specified extended rectangle around a label value. The extended rectangle
        /// is defined by relative offsets to the exact position of the label text.
        /// 
        /// If all parameters are 0.0 the obackground is hidden which is standard behaviour.
        /// </summary>
        void SetLabelExtendedBackground(GridType eType, ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        /// <summary>
        /// Returns the offset setting for extended label background.
        /// </summary>
        void GetLabelExtendedBackground(GridType eType, ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

        /// <summary>
        /// Sets a label offset taken from <link ChartSources_Source__IAxisLabel.SetTickLineSize>IAxisLabel::SetTickLineSize</link>.
        /// </summary>
        void SetLabelOffsetToTicks(GridType eType, ref CQuantity offset);

        /// <summary>
        /// Returns the label offset.
        /// </summary>
        CQuantity GetLabelOffsetToTicks(GridType eType);

        /// <summary>
        /// Sets a formatter used for displaying the labels. If an invalid formatter is selected the
        /// defaults taken from <link ChartSources_Source__IAxisLabel_Enumerations_GridType::GridType_Functional_Scalable>IAxisLabel::GridType_Functional_Scalable</link>
        /// are used.
        /// </summary>
        bool SetLabelFormatter(GridType eType, string pFormatterId);

        /// <summary>
        /// Returns the id of the formatter used for displaying the labels.
        /// </summary>
        string GetLabelFormatter(GridType eType);

        /// <summary>
        /// Defines the scale value interval where the marker labels are shown. If the scale value interval between tow grid lines
        /// is out of range, the corresponding grid line is hidden. Extreme points ( axes endings ) are
        /// treated separately. They are always visible. Setting <link TaldeBex_Carmweb_GlobalConstants_FLOAT_MINIMUM@TaldeBex.CarmwebInfo.FLOAT_MINIMUM>FLOAT_MINIMUM</link> uses the default value for the
        /// maximum label resolution. This is 0.1^9 for 2D graph types and 0.1^4 for 3D graph types.
        /// </summary>
        void SetLabelResolution(double dLabelResolution);

        /// <summary>
        /// Returns the currently used maximum label resolution setting. If <link TaldeBex_Carmweb_GlobalConstants_FLOAT_MINIMUM@TaldeBex.CarmwebInfo.FLOAT_MINIMUM>FLOAT_MINIMUM</link> is
        /// returned the default value for the maximum label resolution is taken. This is 0.1^9 for 2D graph types and
        /// 0.1^4 for 3D graph types.
        /// </summary>
        double GetLabelResolution();

        /// <summary>
        /// This method is deprecated and has no effect anymore. Label alignment will follow tick placement.
        /// </summary>
        void SetAlignmentReference(GridType eType, AlignmentReference eAlignmentReference);

        /// <summary>
        /// This method is deprecated and has no effect. Returns AlignmentReference::RS_AlignmentReference_Center.
        /// </summary>
        AlignmentReference GetAlignmentReference(GridType eType);

        /// <summary>
        /// Normal labels are left-aligned. A decimal alignment on the left axis aligns the labels
        /// so that the decimal points line up, and commas line up below them. Labels will be
        /// right aligned with the plot.
        /// </summary>
        void SetDecimalAlignment(bool bDecimalAlignment);

        /// <summary>
        /// Returns whether decimal alignment is set.
        /// </summary>
        bool GetDecimalAlignment();

        /// <summary>
        /// Positive numbers usually are displayed with no sign. This option is set to always
        /// display '+' signs too.
        /// </summary>
        void SetForceSign(bool bForceSign);

        /// <summary>
        /// Returns whether '+' sign always displayed.
        /// </summary>
        bool GetForceSign();

        /// <summary>
        /// By default if numbers are smaller than 0.001 or greater than 1000 the scale is displayed
        /// with an exponent. This option allows to show the number in a fixed digit format (see examples).
        /// </summary>
        void SetExponentSubst(ExponentSubst eExponentSubst);

        /// <summary>
        /// Returns mode defining how exponent values are substituted.
        /// </summary>
        ExponentSubst GetExponentSubst();

        /// <summary>
        /// Sets a Variable wich determines if grid lines should be hidden in case of GridType_Static if the label are
        /// hidden because of H_Exclusive format.
        /// </summary>
        void SetHideGridLinesWithoutLabels(bool bHide);

        /// <summary>
        /// Returns the Variable wich determines if grid lines should be hidden in case of GridType_Static if the label are
        /// hidden because of H_Exclusive format.
        /// </summary>
        bool GetHideGridLinesWithoutLabels();

        /// <summary>
        /// Sets a Variable wich determines if tick lines should be hidden if the corresponding label is hidden.
        /// </summary>
        void SetHideTickLinesWithoutLabels(bool bHide);

        /// <summary>
        /// Returns the Variable wich determines if tick lines should be hidden if the corresponding label is hidden.
        /// </summary>
        bool GetHideTickLinesWithoutLabels();

        /// <summary>
        /// Sets a style used for displaying the tickmarks. Invalid style ids turn the tick line display off.
        /// </summary>
        bool SetTickLineStyle(GridType eType, string pStyleId);

        /// <summary>
        /// Returns the id of the currently used style for tickmarks. Return values ('RsElement1', 'RsElement1')
        /// are syntactic stylenames that denote that an other axes style is used for tick lines. This situation
        /// happens if the tick style is set by RS_QUANTITY_UNDEFINED and automatically follows drawing style.
        /// </summary>
        string GetTickLineStyle(GridType eType);

        /// <summary>
        /// Sets the tickmark size.
        /// </summary>
        void SetTickLineSize(GridType eType, ref CQuantity tickLineSize);

        /// <summary>
        /// Returns the tickmark size.
        /// </summary>
        CQuantity GetTickLineSize(GridType eType);

        /// <summary>
        /// Sets the tickmark position. Supported modes are specified in TaldeBex.TickLinePos
        /// </summary>
        bool SetTickLinePos(GridType eType, TickLinePos eTickLinePos);

        /// <summary>
        /// Returns the tickmark position.
        /// </summary>
        TickLinePos GetTickLinePos(GridType eType);

        /// <summary>
        /// Hide tickmarks if set to false.
        /// </summary>
        void SetTickLinesVisible(GridType eType, bool bVisible);

        /// <summary>
        /// Returns whether tickmarks are hidden on axes designer.
        /// </summary>
        bool GetTickLinesVisible(GridType eType);

        /// <summary>
        /// Hide the boundary tickmarks if set to false.
        /// </summary>
        void SetBoundaryTickLinesVisible(bool bVisible);

        /// <summary>
        /// Returns whether tickmarks are hidden on axes designer.
        /// </summary>
        bool GetBoundaryTickLinesVisible();

        /// <summary>
        /// Sets a style used for displaying the axes lines. Invalid style ids turn the axes display off.
        /// </summary>
        bool SetAxisLineStyle(string pStyleId);

        /// <summary>
        /// Returns the id of the currently used style for axes lines.
        /// </summary>
        string GetAxisLineStyle();

        /// <summary>
        /// Sets a style used for filling the rectangle on the axes that is created by axis cross point and plotting area maximum offset value axis. Invalid style ids turn the border display off;
        /// </summary>
        bool SetAxisRegionBackgroundStyle(string pStyleId);

        /// <summary>
        /// Returns the id of the currently used style for filling the axis crossing border between axes and plotting area.
        /// </summary>
        string GetAxisRegionBackgroundStyle();

        /// <summary>
        /// Sets the axis position: left or right, top or bottom.
        /// </summary>
        void SetAxisPos(AxisPos Arg1);

        /// <summary>
        /// Returns the currently used axis position.
        /// </summary>
        AxisPos GetAxisPos();

        /// <summary>
        /// Allows to define the position of the axis label with reference to the axis direction. A value of '0' is left or bottom,respectively. Values > 0 shift mode:
        ///
        /// RS_AxisPosition_Left and RS_AxisPosition_Right: towards plot area.
        ///
        /// RS_AxisPosition_Top and RS_AxisPosition_Bottom: towards outside.
        ///
        /// A value of '1' shifts to the opposite axis border.
        /// </summary>
        void SetAxisLabelPosition(double Arg1);

        /// <summary>
        /// Returns the position value.
        /// </summary>
        double GetAxisLabelPosition();

        /// <summary>
        /// Sets a style used for displaying the gap tickmarks. Invalid style ids turn the gap tick line display off.
        /// </summary>
        bool SetGapTickLineStyle(string pStyleId);

        /// <summary>
        /// Returns the id of the currently used style for gap tickmarks. Return values ('RsElement1', 'RsElement1')
        /// are syntactic stylenames that denote that an other axes style is used for tick lines. This situation
        /// happens if the tick style is set by RS_QUANTITY_UNDEFINED and automatically follows drawing style.
        /// </summary>
        string GetGapTickLineStyle();

        /// <summary>
        /// Sets the gap tickmark size.
        /// </summary>
        void SetGapTickLineSize(ref CQuantity gapTickLineSize);

        /// <summary>
        /// Returns the gap tickmark size.
        /// </summary>
        CQuantity GetGapTickLineSize();

        /// <summary>
        /// Hides labels if set to false.
        /// </summary>
        void SetLabelsVisible(GridType eType, bool bVisible);

        /// <summary>
        /// Returns wether labels are hidden on axes designer.
        /// </summary>
        bool GetLabelsVisible(GridType eType);

        /// <summary>
        /// Hides the boundary labels if set to false.
        /// </summary>
        void SetBoundaryLabelsVisible(bool bVisible);

        /// <summary>
        /// Returns whether labels are hidden on axes designer.
        /// </summary>
        bool GetBoundaryLabelsVisible();

        /// <summary>
        /// Hides the per division labels if set to false.
        /// </summary>
        void SetPerDivisionLabelVisible(bool bVisible);

        /// <summary>
        /// Returns wheter labels are hidden on axes designer.
        /// </summary>
        bool GetPerDivisionLabelVisible();

        /// <summary>
        /// Allow labels on first and last axes entries end are drawn. In default draw them only if whole range is
        /// within grid resolution.
        /// </summary>
        void SetAllowLabelsOnBoundary(bool bAllowLabelsOnBoundary);

        /// <summary>
        /// Returns the allow labels on boundary state.
        /// </summary>
        bool GetAllowLabelsOnBoundary();

        /// <summary>
        /// Text that is displayed in the zoom state label left upper part of the chartview.
        /// </summary>
        void SetZoomUpperText(ref string zoomUpperText);

        /// <summary>
        /// Returns the text that is displayed as the zoom state label upper part
        /// </summary>
        string GetZoomUpperText();

        /// <summary>
        /// Text that is displayed in the zoom state label left lower part of the chartview.
        /// </summary>
        void SetZoomLowerText(ref string zoomLowerText);

        /// <summary>
        /// Returns the text that is displayed as the zoom state label lower part.
        /// </summary>
        string GetZoomLowerText();

        /// <summary>
        /// Sets the font for zoomstate symbol labels. If no font is given font handle 0 is selected that is
        /// the document font set in project properties.
        /// </summary>
        bool SetZoomstateLabelFont(string pFontId);

        /// <summary>
        /// Gets the id of font used for zoomstate symbol labels.If no font is set handle 0 is returned that is
        /// the document font set in project properties.
        /// </summary>
        string GetZoomstateLabelFont();

        /// <summary>
        /// Sets style for zoomstate symbol labels. If no style is given the default label color is used.
        /// </summary>
        bool SetZoomstateLabelStyle(string pStyleId);

        /// <summary>
        /// Gets style id for zoomstate symbol labels. Default label color is used if no style is given.
        /// </summary>
        string GetZoomstateLabelStyle();

        /// <summary>
        /// Shows the unit label if it is set to true.
        /// </summary>
        void SetUnitLabelVisible(bool bVisible);

        /// <summary>
        /// Returns whether the unit label is shown.
        /// </summary>
        bool GetUnitLabelVisible();

        /// <summary>
        /// Sets the text of the unit label. No presentation switches can be used. If empty string is set parameter
        /// interface is used to compose a default length unit label at the label formatter side.
        /// </summary>
        void SetUnitLabelText(ref string unitLabelText);

        /// <summary>
        /// Returns text used for unit labels. 
        /// </summary>
        string GetUnitLabelText();

        /// <summary>
        /// Sets the position of the unit label.
        /// </summary>
        void SetUnitLabelPosition(UnitLabelPosition eUnitLabelPosition);

        /// <summary>
        /// Returns the position of the unit label.
        /// </summary>
        UnitLabelPosition GetUnitLabelPosition();

        /// <summary>
        /// Sets axis offset of unit label. +/- = left right margin.
        /// </summary>
        void SetUnitLabelXOffset(ref CQuantity xOffset);

        /// <summary>
        /// Returns the offset of the unit label.
        /// </summary>
        CQuantity GetUnitLabelXOffset();

        /// <summary>
        /// Sets axis offset of unit label. +/- = up/down margin.
        /// </summary>
        void SetUnitLabelYOffset(ref CQuantity yOffset);

        /// <summary>
        /// Returns the offset of the unit label.
        /// </summary>
        CQuantity GetUnitLabelYOffset();

        /// <summary>
        /// Sets the horizontal alignment of the unit label.
        /// </summary>
        void SetUnitLabelHAlign(UnitLabelAlignmentHorizontal eUnitLabelHAlign);

        /// <summary>
        /// Returns the horizontal alignment of the unit label.
        /// </summary>
        UnitLabelAlignmentHorizontal GetUnitLabelHAlign();

        /// <summary>
        /// Sets the vertical alignment of the unit label.
        /// </summary>
        void SetUnitLabelVAlign(UnitLabelAlignmentVertical eUnitLabelVAlign);

        /// <summary>
        /// Returns the vertical alignment of the unit label.
        /// </summary>
        UnitLabelAlignmentVertical GetUnitLabelVAlign();

        /// <summary>
        /// Sets the orientation of the unit label.
        /// </summary>
        void SetUnitLabelOrientation(UnitLabelOrientation eUnitLabelOrientation);

        /// <summary>
        /// Returns orientation of the unit label.
        /// </summary>
        UnitLabelOrientation GetUnitLabelOrientation();

        /// <summary>
        /// Sets behavioruir of unit label (if outside of ChartDisplay).
        /// </summary>
        void SetUnitLabelOutsideBehaviour(UnitLabelOutsideBehaviour eUnitLabelOutsideBehaviour);

        /// <summary>
        /// Returns the behaviour of unit label.
        /// </summary>
        UnitLabelOutsideBehaviour GetUnitLabelOutsideBehaviour();

        /// <summary>
        /// Sets the font used for unit label. If an invalid font handle is selected the
        /// label is by default displayed in primary UI font.
        /// </summary>
        bool SetUnitLabelFont(string pFontId);

        /// <summary>
        /// Returns the id of the currently used font for unit labels.
        /// </summary>
        string GetUnitLabelFont();

        /// <summary>
        /// Sets a style used for displaying the labels. If an invalid style is selected the
        /// syntactic color defined for 'black' is used.
        /// </summary>
        bool SetUnitLabelStyle(string pStyleId);

        /// <summary>
        /// Returns the id of the currently used style for unit labels.
        /// </summary>
        string GetUnitLabelStyle();

        /// <summary>
        /// Returns the current size of the complete unit label visible within chart display.
        /// </summary>
        void GetUnitLabelContentSize(ref int iWidth, ref int iHeight);

        /// <summary>
        /// Returns the current size of an unit label with extended quadrant behaviour even if outside chart display.
        /// </summary>
        void GetUnitLabelExtendedContentSize(ref int iWidth, ref int iHeight, UnitLabelPosition eQuadrant);
        #endregion
    }
}
