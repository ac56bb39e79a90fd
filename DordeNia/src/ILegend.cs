/*
 * Declares the settings of a chart legend as get/set pairs: fonts, styles, icon appearance, which
 * entries are listed and in what order, column layout, spacing and hit testing. It also has four
 * accessors that return CSmartPtr wrapper types. Every bool in the interface carries
 * UnmanagedType.U1, so across interop each one travels as a single byte. List-valued getters take
 * the caller's list by ref instead of returning one, so the implementation is able to fill or
 * replace it.
 */
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Runtime.InteropServices;

namespace DordeNia
{
  public interface ILegend
  {
    /// <summary>
    /// IPieChart, IPolygonList and IRectangle declare the same four accessors. IPolygonShape and
    /// IMarkerExt declare only part of them.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject     BaseObject();
    CSmartPtr_CContextGroup_IContextGroup ContextGroup();
    CSmartPtr_CDisplayObject_IDisplayObject  DisplayObject();
    CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();


    /// <summary>
    /// A title font can be set from a list or from a single string, but GetTitleFont reads it back
    /// only as a list. The entry font follows the same pattern.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)] bool SetTitleFont(ref List<string> FontResourceIds);
    [return: MarshalAs(UnmanagedType.U1)] bool SetTitleFont(string FontResourceIds);
    void GetTitleFont(ref List<string> FontResourceIds);

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetTitleStyle(string pStyleResourceId);

    string GetTitleStyle();

    /// <summary>
    /// Alignment, order-rule and outside-behavior setters take enum values and return void. The
    /// style, font, coordinate-system and object-type setters return a bool, so only those give a
    /// caller a result to check.
    /// </summary>
    void SetTitleAlignment(LegendTitleHorizontalAlignment eTitleAlignment);

    LegendTitleHorizontalAlignment GetTitleAlignment();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetBorderStyle(string pStyleResourceId);

    string GetBorderStyle();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetFillStyle(string pStyleResourceId);

    string GetFillStyle();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetEntryFont(ref List<string> FontResourceIds);


    [return: MarshalAs(UnmanagedType.U1)]
    bool SetEntryFont(string FontResourceIds);

    void GetEntryFont(ref List<string> FontResourceIds);
	
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetEntryStyle(string pStyleResourceId);

    string GetEntryStyle();


    /// <summary>
    /// CQuantity values are passed by ref. The caller must therefore pass an assignable variable,
    /// not a property or a call result, and the implementation is able to write back into it.
    /// </summary>
    void SetIconWidth(ref CQuantity width);

    CQuantity GetIconWidth();

    void SetIconHeight(ref CQuantity height);

    CQuantity GetIconHeight();
	
    void SetIconBackgroundColor(ref CColor BackgroundColor);

    CColor GetIconBackgroundColor();
	
    void SetShowIconCurveLine([MarshalAs(UnmanagedType.U1)] bool bShowIconCurveLine);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetShowIconCurveLine();

    void SetShowIconCurveAsSine([MarshalAs(UnmanagedType.U1)] bool bShowIconCurveAsSine);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetShowIconCurveAsSine();

    void SetShowIconMarkerLine([MarshalAs(UnmanagedType.U1)] bool bShowIconMarkerLine);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetShowIconMarkerLine();

    void SetShowIconMarkerText([MarshalAs(UnmanagedType.U1)] bool bShowIconMarkerText);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetShowIconMarkerText();

    void SetShowIconMarkerRange([MarshalAs(UnmanagedType.U1)] bool bShowIconMarkerRange);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetShowIconMarkerRange();

    /// <summary>
    /// Coordinate-system ids are strings and object types are ints, and both setters return a bool.
    /// SetUsedLegendGroups also takes an int list but returns void.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetLegendCoordinateSystems(ref List<string> CoordSysIds);

    void GetLegendCoordinateSystems(ref List<string> CoordSysIds);

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetLegendObjectTypes(ref List<int> ObjectTypes);

    void GetLegendObjectTypes(ref List<int> ObjectTypes);

    void SetLegendObjectOrderRule(LegendObjectOrderRule eLegendObjectOrderRule);

    LegendObjectOrderRule GetLegendObjectOrderRule();

    void SetUsedLegendGroups(ref List<int> vUsedLegendGroups);

    void GetUsedLegendGroups(ref List<int> vUsedLegendGroups);

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetLineStyleGroupSeparator(string pStyleResourceId);

    string GetLineStyleGroupSeparator();

    void SetHistogramFillStyleTexts(ref List<string> HistFillStyleTexts);

    void GetHistogramFillStyleTexts(ref List<string> HistFillStyleTexts);

    void SetHistogramEdgeStyleTexts(ref List<string> HistEdgeStyleTexts);

    void GetHistogramEdgeStyleTexts(ref List<string> HistEdgeStyleTexts);

    void SetPieChartTexts(ref List<string> PieChartTexts);

    void GetPieChartTexts(ref List<string> PieChartTexts);

    /// <summary>
    /// The column count is a uint, so a negative count cannot be passed.
    /// </summary>
    void SetColumnCount(uint uColCount);

    uint GetColumnCount();

    void SetMaxWidth(ref CQuantity width);

    CQuantity GetMaxWidth();

    void SetMaxHeight(ref CQuantity height);

    CQuantity GetMaxHeight();

    void SetPreferWidth([MarshalAs(UnmanagedType.U1)] bool bPreferWidth);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetPreferWidth();

    void SetArrangeEntriesColumnMajor([MarshalAs(UnmanagedType.U1)] bool bArrangeEntriesColumnMajor);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetArrangeEntriesColumnMajor();

    void SetAllowDifferentColumnSizes([MarshalAs(UnmanagedType.U1)] bool bAllowDifferentColumnSizes);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetAllowDifferentColumnSizes();

    void SetMaxSingleColumnSizePercent(double dMaxSingleColumnSizePercent);

    double GetMaxSingleColumnSizePercent();

    void SetOutsideBehavior(LegendOutsideBehavior eOutsideBehavior);

    LegendOutsideBehavior GetOutsideBehavior();

    /// <summary>
    /// Padding is set and read as four CQuantity values in left, top, right, bottom order. The
    /// getter writes through the same four ref parameters, so each must be an initialized variable.
    /// </summary>
    void SetPadding(ref CQuantity left,
                    ref CQuantity top,
                    ref CQuantity right,
                    ref CQuantity bottom);

    void GetPadding(ref CQuantity left,
                    ref CQuantity top,
                    ref CQuantity right,
                    ref CQuantity bottom);

    void SetLineSpacing(ref CQuantity spacing);

    CQuantity GetLineSpacing();

    void SetColumnGap(ref CQuantity columnGap);

    CQuantity GetColumnGap();

    void SetIconToTextDistance(ref CQuantity distance);

    CQuantity GetIconToTextDistance();

    void SetEntryMinTextWidth(ref CQuantity minWidth);

    CQuantity GetEntryMinTextWidth();

    void SetMinIconSize(ref CQuantity MinIconSize);

    CQuantity GetMinIconSize();

    /// <summary>
    /// Hit testing takes integer x and y coordinates and returns a one-byte bool. It writes the hit
    /// object's id and type through ref parameters. Because these are ref rather than out, the
    /// caller must assign both first, for example an empty string and any LegendObjectType value.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetHitEntry(int                  x,
                     int                  y,
                     ref string           sHitObjectID,
                     ref LegendObjectType eHitObjectType);

    void UpdateAutoSize();
  }
}
