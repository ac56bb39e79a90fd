/*
 * Declares one or more rectangles, each described by left, top, right and bottom doubles. Values
 * are set and read in three ways: for a single rectangle, for one rectangle by uint index together
 * with an int select state, or for all rectangles at once through five arrays passed by ref.
 * SetRectangleCount and GetRectangleCount set and report how many rectangles there are. The
 * interface also covers fill, border and outer border styles, an inverted draw mode with a
 * mask-all flag, and minimum width and height.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
  public interface IRectangle
  {
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetAllValues(double dLeft,
                      double dTop,
                      double dRight,
                      double dBottom);

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetAllValuesAtIndex(uint   uIndex,
                             double dLeft,
                             double dTop,
                             double dRight,
                             double dBottom,
                             int    iSelectState);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetAllValues(ref double dLeft,
                      ref double dTop,
                      ref double dRight,
                      ref double dBottom);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetAllValuesAtIndex(uint   uIndex,
                             ref double dLeft,
                             ref double dTop,
                             ref double dRight,
                             ref double dBottom,
                             ref int iSelectState);

    /// <summary>
    /// All five arrays are passed by ref, so either call is able to replace the caller's array
    /// references rather than only writing into them.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetAllValueArrays(ref double[] LeftValues,
                           ref double[] TopValues,
                           ref double[] RightValues,
                           ref double[] BottomValues,
                           ref int[] StateValues);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetAllValueArrays(ref double[] LeftValues,
                           ref double[] TopValues,
                           ref double[] RightValues,
                           ref double[] BottomValues,
                           ref int[] StateValues);

    /// <summary>
    /// SetRectangleCount returns a one-byte bool, so a count change can report failure. The
    /// single-edge setters SetValueLeft to SetValueBottom return void.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetRectangleCount(uint uCount);

    uint GetRectangleCount();

    CSmartPtr_CBaseObject_IBaseObject BaseObject();
    CSmartPtr_CContextGroup_IContextGroup ContextGroup();
    CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
    CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

    void SetFillStyle(string pStyleId);

    string GetFillStyle();

    void SetBorderStyle(string pStyleId);

    string GetBorderStyle();

    /// <summary>
    /// Each edge has its own setter and getter. The getters drop the Get prefix and are declared in
    /// left, right, top, bottom order, unlike the setters.
    /// </summary>
    void SetValueLeft(double dLeft);

    void SetValueTop(double dTop);

    void SetValueRight(double dRight);

    void SetValueBottom(double dBottom);

    double ValueLeft();

    double ValueRight();

    double ValueTop();

    double ValueBottom();

    /// <summary>
    /// Setting the inverted draw mode and setting mask-all both return a one-byte bool.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetInvertedDrawMode([MarshalAs(UnmanagedType.U1)] bool bInvertedDrawMode);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetInvertedDrawMode();

    void SetOuterBorderStyle(string pStyleId);

    string GetOuterBorderStyle();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetInvertedDrawMaskAll([MarshalAs(UnmanagedType.U1)] bool bInvertedDrawMaskAll);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetInvertedDrawMaskAll();

    void SetMinWidth(ref CQuantity size);

    CQuantity GetMinWidth();

    void SetMinHeight(ref CQuantity size);

    CQuantity GetMinHeight();
  }
}
