/*
 * Declares a polygon shape built from measurement-data ids, set one at a time by uint index or as
 * a whole list. It has a shape type, fill and line styles, and a title with its own text,
 * visibility, position, alignment, auto-position, auto-hide, font and style. It exposes the
 * BaseObject, ContextGroup and DisplayObject accessors but no LayoutableObject accessor.
 */
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
  public interface IPolygonShape
  {
    CSmartPtr_CBaseObject_IBaseObject BaseObject();
    CSmartPtr_CContextGroup_IContextGroup ContextGroup();
    CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetMeasData(uint   uIndex,
                     string pMeasDataId);

    string GetMeasData(uint uIndex);

    void RemoveMeasData();

    void GetMeasDataList(ref List<string> vect);

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetMeasDataList(ref List<string> vect);

    void SetShapeType(PolygonShapeType eType);

    PolygonShapeType GetShapeType();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetFillStyle(string pStyleId);

    string GetFillStyle();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetLineStyle(string pStyleId);

    string GetLineStyle();

    /// <summary>
    /// SetTitle takes the title by ref, so the caller must pass a string variable, which the
    /// implementation is able to assign. GetTitle returns the title as a value.
    /// </summary>
    void SetTitle(ref string title);

    string GetTitle();

    void SetTitleVisible([MarshalAs(UnmanagedType.U1)] bool bVisible);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetTitleVisible();

    /// <summary>
    /// The title position is two doubles that are set directly and read back through ref.
    /// </summary>
    void SetTitlePosition(double dX,
                          double dY);

    void GetTitlePosition(ref double dX,
                          ref double dY);

    void SetTitleAlignment(TextAlignment eAlign);

    TextAlignment GetTitleAlignment();

    void SetTitleAutoPosition([MarshalAs(UnmanagedType.U1)] bool bSet);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetTitleAutoPosition();

    void SetTitleAutoHide([MarshalAs(UnmanagedType.U1)] bool bSet);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetTitleAutoHide();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetTitleFont(string pFontId);

    string GetTitleFont();

    [return: MarshalAs(UnmanagedType.U1)]
    bool SetTitleStyle(string pStyleId);

    string GetTitleStyle();
  }
}
