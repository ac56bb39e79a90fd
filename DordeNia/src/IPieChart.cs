/*
 * Declares a pie chart's geometry, appearance, labels and data source. This covers size mode,
 * absolute and relative size, cylinder height and gradient, start angle, style and font ids,
 * texts, per-index label formatters, connection-line settings and a measurement-data id. Unlike
 * ILegend, its style-id setters return void, and SetData is its only setter that returns a bool.
 */
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
  public interface IPieChart
  {
    CSmartPtr_CBaseObject_IBaseObject BaseObject();
    CSmartPtr_CContextGroup_IContextGroup ContextGroup();
    CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
    CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

    void SetDestinationSizeMode(DestinationSizeMode eMode);

    DestinationSizeMode GetDestinationSizeMode();

    void SetChartSize(ref CQuantity qWidth,
                      ref CQuantity qHeight);

    void GetChartSize(ref CQuantity qWidth,
                      ref CQuantity qHeight);

    void SetCylinderHeight(ref CQuantity qHeight);

    CQuantity GetCylinderHeight();

    /// <summary>
    /// Relative sizes, gradient values, the start angle and relative lengths are floats, while
    /// absolute sizes are CQuantity values passed by ref.
    /// </summary>
    void SetRelativeSize(float fRelativeWidth,
                         float fRelativeHeight);

    void GetRelativeSize(ref float fRelativeWidth,
                         ref float fRelativeHeight);

    void SetCylinderGradient(float fMid,
                             float fBorder);

    void GetCylinderGradient(ref float fMid,
                             ref float fBorder);

    void SetStartAngle(float fStart);

    float GetStartAngle();

    void SetBorderStyle(string pStyleId);

    string GetBorderStyle();

    void SetInnerLineStyle(string pStyleId);

    string GetInnerLineStyle();

    void SetFillStyleResourceTable(string pId);

    string GetFillStyleResourceTable();

    void SetTexts(ref List<string> vect);

    /// <summary>
    /// GetTexts and GetFormattedTexts both fill a string list passed by ref, and only GetTexts has
    /// a matching setter.
    /// </summary>
    void GetTexts(ref List<string> vect);

    void GetFormattedTexts(ref List<string> vect);

    /// <summary>
    /// Label formatters are addressed by an int index and a string id. GetLabelFormatter reads back
    /// the id for one index.
    /// </summary>
    void SetLabelFormatter(int    iIndex,
                           string pId);

    string GetLabelFormatter(int iIndex);

    void SetTextFont(string pId);

    string GetTextFont();

    void SetTextStyle(string pId);

    string GetTextStyle();

    void SetConnectionLineStyle(string pId);

    string GetConnectionLineStyle();

    void SetConnectionLineRelativeLength(float fRelativeLength);

    float GetConnectionLineRelativeLength();

    void SetConnectionLineToTextDistance(ref CQuantity qLineToTextDistance);

    CQuantity GetConnectionLineToTextDistance();

    void SetRelativeMinTextHeight(float fRelativeMinTextHeight);

    float GetRelativeMinTextHeight();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetData(string pMeasDataId);

    string GetData();
  }
}
