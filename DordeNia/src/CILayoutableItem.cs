/*
 * Wraps a native layoutable item, forwarding four parameterless queries through CallNative from
 * CWrapperHelper with the pointer held in Reference. BaseObject and LayoutableObject return C#
 * smart-pointer wrapper types whose native counterparts are named as CSmartPtr templates, while
 * GetWidth and GetHeight return int. Constructors and SetIFReference only store the pointer, and
 * each call uses whatever Reference holds at that time.
 */
using System;
using System.Collections.Generic;


namespace DordeNia 
{
public class CILayoutableItem : CWrapperHelper, ILayoutableItem
{
  /// <summary>
  /// Raw pointer to the native item; it is null after the parameterless constructor, and no
  /// constructor or SetIFReference checks it.
  /// </summary>
  public unsafe CalteVik.ILayoutableItem * Reference;

  /// <summary>
  /// Each _Signature method lists the native parameter types in order; an empty list means the
  /// native method takes no parameters.
  /// </summary>
  private List<string> BaseObject0_Signature()
  {
    return new List<string>{};
  }

  private List<string> LayoutableObject1_Signature()
  {
    return new List<string>{};
  }

  private List<string> GetWidth2_Signature()
  {
    return new List<string>{};
  }

  private List<string> GetHeight3_Signature()
  {
    return new List<string>{};
  }

  /// <summary>
  /// Until SetIFReference is called, every query on an instance built this way passes a null
  /// pointer to CallNative.
  /// </summary>
  public unsafe CILayoutableItem(): base() 
  {
    try
    {
      Reference = null;
    }
    catch
    {
      Dispose(true);
      throw;
    }
  }

  public unsafe CILayoutableItem(IntPtr Arg): base() 
  {
    try
    {
      Reference = (CalteVik.ILayoutableItem *)Arg;
    }
    catch
    {
      Dispose(true);
      throw;
    }
  }

  public unsafe CILayoutableItem(CalteVik.ILayoutableItem * Arg): base() 
  {
    try
    {
      Reference = Arg;
    }
    catch
    {
      Dispose(true);
      throw;
    }
  }

  public unsafe void SetIFReference(CalteVik.ILayoutableItem * Arg) 
  {
    Reference = Arg;
  }

  /// <summary>
  /// The result is cast to the wrapper class, so a null from CallNative comes back as null, while
  /// an object of another type throws InvalidCastException.
  /// </summary>
  public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
    return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
  }

  public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
    return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
  }

  /// <summary>
  /// The result must be a boxed int; GetHeight follows the same path under its own native name.
  /// </summary>
  public virtual unsafe int GetWidth()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetWidth", GetWidth2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
    return (int)__RetVal;
  }

  public virtual unsafe int GetHeight()
  {
    object[] __Args = new object[] { };
    object __RetVal = CallNative(Reference, "GetHeight", GetHeight3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
    return (int)__RetVal;
  }
}
}
