/*
 * Declares the settings of a marker tied to a referenced trace. These cover whether it needs one,
 * which trace id it follows, which colors and values it takes from that trace, per-scale
 * editability, x limits, sort method, cursor and mouse move modes, and keyboard handling. Besides
 * the BaseObject, ContextGroup and DisplayObject accessors, it exposes a HotSpotObject accessor
 * where ILegend has LayoutableObject.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
  public interface IMarkerExt
  {
    CSmartPtr_CBaseObject_IBaseObject        BaseObject();
    CSmartPtr_CContextGroup_IContextGroup    ContextGroup();
    CSmartPtr_CDisplayObject_IDisplayObject  DisplayObject();
    CSmartPtr_CHotSpotObject_IHotSpotObject  HotSpotObject();
    void SetNeedsRefTrace([MarshalAs(UnmanagedType.U1)] bool bNeedsRefTrace);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetNeedsRefTrace();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetReferencedTrace(string cTraceId);

    string GetReferencedTrace();

    /// <summary>
    /// The three adapt flags are set together in one void call. GetTakeColorsFromRefTrace returns
    /// them through ref bool parameters, so the caller must initialize all three.
    /// </summary>
    void SetTakeColorsFromRefTrace([MarshalAs(UnmanagedType.U1)] bool bAdaptSymbolColor,
                                   [MarshalAs(UnmanagedType.U1)] bool bAdaptTextColor,
                                   [MarshalAs(UnmanagedType.U1)] bool bAdaptLineColor);

    void GetTakeColorsFromRefTrace(ref bool bAdaptSymbolColor,
                                   ref bool bAdaptTextColor,
                                   ref bool bAdaptLineColor);

    /// <summary>
    /// Taking values from the trace differs from the color flags: both the setter and the getter
    /// return a one-byte bool, and the getter also writes the two flags through ref.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetTakeValuesFromRefTrace([MarshalAs(UnmanagedType.U1)] bool bFollowXPoints,
                                   [MarshalAs(UnmanagedType.U1)] bool bFollowYValues);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetTakeValuesFromRefTrace(ref bool bFollowXPoints,
                                   ref bool bFollowYValues);

    void SetMarkerYYMode(GetNearestYYMode eMarkerYYMode);

    GetNearestYYMode GetMarkerYYMode();

    void SetEditableValues([MarshalAs(UnmanagedType.U1)] bool bEditableValScale0,
                           [MarshalAs(UnmanagedType.U1)] bool bEditableValScale1);

    void GetEditableValues(ref bool bEditableValScale0,
                           ref bool bEditableValScale1);
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetAdditionalHSObject(string cHSObjectId);

    string GetAdditionalHSObject();

    void SetMoveHandleDirection(MoveHandleDirection eMoveHandleDirection);

    MoveHandleDirection GetMoveHandleDirection();

    [return: MarshalAs(UnmanagedType.U1)]
    bool DoUpdateDataDependencies();

    /// <summary>
    /// X limits are passed as two doubles, minimum then maximum, and the getter writes both back
    /// through ref.
    /// </summary>
    void SetXLimits(double dXLimitMin,
                    double dXLimitMax);

    void GetXLimits(ref double dXLimitMin,
                    ref double dXLimitMax);

    void SetRefTraceSortMethod(RefTraceSortMethod eRefTraceSortMethod);

    RefTraceSortMethod GetRefTraceSortMethod();

    void SetCursorMoveMode(CursorMoveMode eCursorMoveMode);

    CursorMoveMode GetCursorMoveMode();

    void SetMouseMoveMode(GetNearestMouseMode eMouseMoveMode);

    GetNearestMouseMode GetMouseMoveMode();

    /// <summary>
    /// DoKeyEvent takes an int index together with the keyboard event, key and modifier, and
    /// returns a one-byte bool.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool DoKeyEvent(int iIndex,
                    KeyboardEvent eKeyEvent,
                    Key eKey,
                    ModifierKey eModifierKey);
  }
}
