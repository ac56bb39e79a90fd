/*
 * Declares a list of polygon elements within an area that has relative, minimum and maximum sizes
 * and an aspect-ratio flag. AddElement creates each element from an ElementType and returns it as
 * a boxed ValueType. Every per-element method takes that handle by ref to remove the element, or
 * to set or read its type, float vertex list, fill and border style ids and int hit id. Handles
 * can also be fetched by uint index through GetNthElementId, and all elements can be removed in
 * one call.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
  public interface IPolygonList
  {
    CSmartPtr_CBaseObject_IBaseObject BaseObject();
    CSmartPtr_CContextGroup_IContextGroup ContextGroup();
    CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();
    CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

    void SetRelativeSize(float fWidth,
                         float fHeight);

    void GetRelativeSize(ref float fWidth,
                         ref float fHeight);

    void SetKeepAspectRatio([MarshalAs(UnmanagedType.U1)] bool bKeepAspectRatio);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetKeepAspectRatio();

    void SetMinSize(ref CQuantity qMinWidth,
                    ref CQuantity qMinHeight);

    void GetMinSize(ref CQuantity qMinWidth,
                    ref CQuantity qMinHeight);

    void SetMaxSize(ref CQuantity qMaxWidth,
                    ref CQuantity qMaxHeight);

    void GetMaxSize(ref CQuantity qMaxWidth,
                    ref CQuantity qMaxHeight);

    /// <summary>
    /// GetElementCount returns an int while GetNthElementId takes a uint, so a loop over the
    /// elements needs a cast between the two.
    /// </summary>
    ValueType AddElement(ElementType eType);

    int GetElementCount();

    ValueType GetNthElementId(uint  uIndex);

    void RemoveElement(ref ValueType pElement);

    void RemoveElements();

    void SetElementType(ref ValueType pElement,
                        ElementType   eType);

    ElementType GetElementType(ref ValueType pElement);

    /// <summary>
    /// Vertices travel as a flat float list passed by ref together with the element handle.
    /// </summary>
    void SetData(ref ValueType   pElement,
                 ref List<float> vertices);

    void GetData(ref ValueType   pElement,
                 ref List<float> vertices);

    void SetFillStyle(ref ValueType pElement,
                      string        pStyleId);

    string GetFillStyle(ref ValueType pElement);

    void SetBorderStyle(ref ValueType pElement,
                        string        pStyleId);

    string GetBorderStyle(ref ValueType pElement);

    void SetHitId(ref ValueType pElement,
                  int           iHitId);

    int GetHitId(ref ValueType pElement);
  }
}
