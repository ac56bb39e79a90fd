/*
 * Wraps a native polygon shape behind IPolygonShape by forwarding each call to CallNative. Each
 * call passes the held interface pointer, a list of native parameter type strings and the native
 * return type string. Three accessors return smart pointer wrappers for the base, context group
 * and display objects. The others set and get measurement data ids, shape type, fill and line
 * styles, and title properties. Strings go out as char* or as a wide string type, and they come
 * back with "char*" named as the native return type. Ref parameters are reassigned from the
 * argument array after the call, which is the only way GetMeasDataList and GetTitlePosition hand
 * values back, since both return void.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
  /// <summary>
  /// Only stores the native interface pointer. The parameterless constructor and IntPtr.Zero both
  /// leave Reference null.
  /// </summary>
  public class CIPolygonShape : CWrapperHelper, IPolygonShape
  {
    /// <summary>
    /// Target of every forwarding call in the class; nothing in this class frees or releases it.
    /// </summary>
    public unsafe CalteVik.IPolygonShape* Reference;
    
    public unsafe CIPolygonShape()
    {
      // Release is set last inside try, so base.Dispose(true) runs only if an exception skipped
      // that line.
      bool Release = false;
      try
      {
        Reference = null;
        Release = true;
      }
      finally
      {
        if (!Release)
          base.Dispose(true);
      }
    }

    /// <summary>
    /// Arg must hold the address of a native polygon shape interface, and ToPointer and the cast
    /// take it without any check.
    /// </summary>
    public unsafe CIPolygonShape(IntPtr Arg)
    {
      // Same guard as the parameterless constructor: base.Dispose(true) runs only if an exception
      // leaves the try body before Release is set.
      bool Release = false;
      try
      {
        Reference = (CalteVik.IPolygonShape*)Arg.ToPointer();
        Release = true;
      }
      finally
      {
          if (!Release)
            base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Only the pointer is copied, so the native object is shared with whoever passed Arg.
    /// </summary>
    public unsafe CIPolygonShape(CalteVik.IPolygonShape* Arg)
    {
      bool Release = false;
      try
      {
        Reference = Arg;
        Release = true;
      }
      finally
      {
          if (!Release)
            base.Dispose(true);
      }
    }
    
    /// <summary>
    /// Replaces the pointer without releasing the old one. Null is accepted.
    /// </summary>
    public unsafe void SetIFReference(CalteVik.IPolygonShape* Arg)
    {
      Reference = Arg;
    }
    
    /// <summary>
    /// An empty list means the native call takes no parameters. BaseObject, ContextGroup and
    /// DisplayObject all take none.
    /// </summary>
    private List<string> BaseObject0_Signature()
    {
      return new List<string>();
    }

    private List<string> ContextGroup1_Signature()
    {
      return new List<string>();
    }

    private List<string> DisplayObject2_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// GetMeasData takes the same leading unsigned int, without the char* string.
    /// </summary>
    private List<string> SetMeasData3_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      list.Add("char*");
      return list;
    }

    private List<string> GetMeasData4_Signature()
    {
      List<string> list = new List<string>();
      list.Add("unsigned int");
      return list;
    }

    /// <summary>
    /// No parameters, not even the index that SetMeasData and GetMeasData take.
    /// </summary>
    private List<string> RemoveMeasData5_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// The getter takes the vector as a parameter, with the same type string as SetMeasDataList.
    /// Keep spellings such as "char const *" and "&gt; &gt;" exact, because these strings are used
    /// for lookup.
    /// </summary>
    private List<string> GetMeasDataList6_Signature()
    {
      List<string> list = new List<string>();
      list.Add("std::vector<char const *,std::allocator<char const *> >");
      return list;
    }

    private List<string> SetMeasDataList7_Signature()
    {
      List<string> list = new List<string>();
      list.Add("std::vector<char const *,std::allocator<char const *> >");
      return list;
    }

    /// <summary>
    /// Names the enum nested in the native polygon shape interface, whereas the alignment enum sits
    /// under ICoreTypes.
    /// </summary>
    private List<string> SetShapeType8_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::IPolygonShape::PolygonShapeType");
      return list;
    }

    private List<string> GetShapeType9_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// One char* entry for the style id string that SetFillStyle sends; SetLineStyle uses the same
    /// single entry.
    /// </summary>
    private List<string> SetFillStyle10_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      return list;
    }

    private List<string> GetFillStyle11_Signature()
    {
      return new List<string>();
    }

    private List<string> SetLineStyle12_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      return list;
    }

    private List<string> GetLineStyle13_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Takes a wide wchar_t string, unlike the char* used for the font and style names.
    /// </summary>
    private List<string> SetTitle14_Signature()
    {
      List<string> list = new List<string>();
      list.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
      return list;
    }

    private List<string> GetTitle15_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// One bool; the auto-position and auto-hide setters use the same single entry.
    /// </summary>
    private List<string> SetTitleVisible16_Signature()
    {
      List<string> list = new List<string>();
      list.Add("bool");
      return list;
    }

    private List<string> GetTitleVisible17_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitlePosition18_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      list.Add("double");
      return list;
    }

    /// <summary>
    /// The getter lists two doubles, the same types as SetTitlePosition.
    /// </summary>
    private List<string> GetTitlePosition19_Signature()
    {
      List<string> list = new List<string>();
      list.Add("double");
      list.Add("double");
      return list;
    }

    /// <summary>
    /// One entry naming the ICoreTypes alignment enum that SetTitleAlignment sends.
    /// </summary>
    private List<string> SetTitleAlignment20_Signature()
    {
      List<string> list = new List<string>();
      list.Add("CalteVik::ICoreTypes::TextAlignment");
      return list;
    }

    private List<string> GetTitleAlignment21_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitleAutoPosition22_Signature()
    {
      List<string> list = new List<string>();
      list.Add("bool");
      return list;
    }

    private List<string> GetTitleAutoPosition23_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitleAutoHide24_Signature()
    {
      List<string> list = new List<string>();
      list.Add("bool");
      return list;
    }

    private List<string> GetTitleAutoHide25_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Font and style are passed as char* strings, as are the fill and line styles.
    /// </summary>
    private List<string> SetTitleFont26_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      return list;
    }

    private List<string> GetTitleFont27_Signature()
    {
      return new List<string>();
    }

    private List<string> SetTitleStyle28_Signature()
    {
      List<string> list = new List<string>();
      list.Add("char*");
      return list;
    }

    private List<string> GetTitleStyle29_Signature()
    {
      return new List<string>();
    }

    /// <summary>
    /// Takes no arguments and casts the boxed result straight to the managed smart pointer type.
    /// That type and the native template string passed with it must therefore describe the same
    /// smart pointer.
    /// </summary>
    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
      return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    }

    /// <summary>
    /// Same pattern for the context group smart pointer.
    /// </summary>
    public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
      return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
    }

    /// <summary>
    /// Same pattern for the display object smart pointer.
    /// </summary>
    public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
      return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
    }

    /// <summary>
    /// The index first and then the id string, matching SetMeasData3_Signature; the native bool
    /// result is unboxed.
    /// </summary>
    public virtual unsafe bool SetMeasData(uint uIndex, string pMeasDataId)
    {
      object[] __Args = new object[] { uIndex, pMeasDataId };
      object __RetVal = CallNative(Reference, "SetMeasData", SetMeasData3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    /// <summary>
    /// uIndex selects which id to read. A null result casts to a null string without throwing.
    /// </summary>
    public virtual unsafe string GetMeasData(uint uIndex)
    {
      object[] __Args = new object[] { uIndex };
      object __RetVal = CallNative(Reference, "GetMeasData", GetMeasData4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    /// <summary>
    /// Sends no index, so which data is removed is left entirely to the native side.
    /// </summary>
    public virtual unsafe void RemoveMeasData()
    {
      object[] __Args = new object[] { };
      CallNative(Reference, "RemoveMeasData", RemoveMeasData5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The caller's list goes into slot 0, and vect is reassigned from that slot after the call.
    /// The caller ends up with whatever list the slot then holds: the same object, possibly filled,
    /// or a replacement.
    /// </summary>
    public virtual unsafe void GetMeasDataList(ref List<string> vect)
    {
      object[] __Args = new object[] { vect };
      CallNative(Reference, "GetMeasDataList", GetMeasDataList6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      vect = (List<string>)__Args[0];
    }

    /// <summary>
    /// Passed by ref like the getter and read back from slot 0, so vect can refer to a different
    /// list afterwards. The bool result is unboxed.
    /// </summary>
    public virtual unsafe bool SetMeasDataList(ref List<string> vect)
    {
      object[] __Args = new object[] { vect };
      object __RetVal = CallNative(Reference, "SetMeasDataList", SetMeasDataList7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      vect = (List<string>)__Args[0];
      return (bool)__RetVal;
    }

    /// <summary>
    /// eType is sent with the native enum name from SetShapeType8_Signature.
    /// </summary>
    public virtual unsafe void SetShapeType(PolygonShapeType eType)
    {
      object[] __Args = new object[] { eType };
      CallNative(Reference, "SetShapeType", SetShapeType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The boxed result is cast to PolygonShapeType.
    /// </summary>
    public virtual unsafe PolygonShapeType GetShapeType()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetShapeType", GetShapeType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(PolygonShapeType), "CalteVik::IPolygonShape::PolygonShapeType", __Args);
      return (PolygonShapeType)__RetVal;
    }

    /// <summary>
    /// Sends the id string as char* and returns the native bool unboxed.
    /// </summary>
    public virtual unsafe bool SetFillStyle(string pStyleId)
    {
      object[] __Args = new object[] { pStyleId };
      object __RetVal = CallNative(Reference, "SetFillStyle", SetFillStyle10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    /// <summary>
    /// The result is cast to string, and a null result stays null.
    /// </summary>
    public virtual unsafe string GetFillStyle()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe bool SetLineStyle(string pStyleId)
    {
      object[] __Args = new object[] { pStyleId };
      object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe string GetLineStyle()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    /// <summary>
    /// title goes into slot 0 as the wide string type named in SetTitle14_Signature and is then
    /// reassigned from that slot, so the caller's variable can change.
    /// </summary>
    public virtual unsafe void SetTitle(ref string title)
    {
      object[] __Args = new object[] { title };
      CallNative(Reference, "SetTitle", SetTitle14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      title = (string)__Args[0];
    }

    /// <summary>
    /// The native return is named "char*", and the result is cast to string.
    /// </summary>
    public virtual unsafe string GetTitle()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTitle", GetTitle15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void SetTitleVisible(bool bVisible)
    {
      object[] __Args = new object[] { bVisible };
      CallNative(Reference, "SetTitleVisible", SetTitleVisible16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetTitleVisible()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTitleVisible", GetTitleVisible17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    /// <summary>
    /// dX and then dY, matching the two doubles of SetTitlePosition18_Signature.
    /// </summary>
    public virtual unsafe void SetTitlePosition(double dX, double dY)
    {
      object[] __Args = new object[] { dX, dY };
      CallNative(Reference, "SetTitlePosition", SetTitlePosition18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// dX and dY are boxed as inputs, and both are replaced by their slots unboxed to double after
    /// the call. If CallNative leaves the slots alone, 1.5 and 2.0 come back as 1.5 and 2.0.
    /// </summary>
    public virtual unsafe void GetTitlePosition(ref double dX, ref double dY)
    {
      object[] __Args = new object[] { dX, dY };
      CallNative(Reference, "GetTitlePosition", GetTitlePosition19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      dX = (double)__Args[0]; dY = (double)__Args[1];
    }

    public virtual unsafe void SetTitleAlignment(TextAlignment eAlign)
    {
      object[] __Args = new object[] { eAlign };
      CallNative(Reference, "SetTitleAlignment", SetTitleAlignment20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The boxed result is cast to TextAlignment.
    /// </summary>
    public virtual unsafe TextAlignment GetTitleAlignment()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTitleAlignment", GetTitleAlignment21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(TextAlignment), "CalteVik::ICoreTypes::TextAlignment", __Args);
      return (TextAlignment)__RetVal;
    }

    /// <summary>
    /// bSet is the one bool of SetTitleAutoPosition22_Signature.
    /// </summary>
    public virtual unsafe void SetTitleAutoPosition(bool bSet)
    {
      object[] __Args = new object[] { bSet };
      CallNative(Reference, "SetTitleAutoPosition", SetTitleAutoPosition22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetTitleAutoPosition()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTitleAutoPosition", GetTitleAutoPosition23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    /// <summary>
    /// Same single-bool pattern as SetTitleAutoPosition.
    /// </summary>
    public virtual unsafe void SetTitleAutoHide(bool bSet)
    {
      object[] __Args = new object[] { bSet };
      CallNative(Reference, "SetTitleAutoHide", SetTitleAutoHide24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetTitleAutoHide()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTitleAutoHide", GetTitleAutoHide25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    /// <summary>
    /// Sends the font id string as char* and returns the native bool unboxed.
    /// </summary>
    public virtual unsafe bool SetTitleFont(string pFontId)
    {
      object[] __Args = new object[] { pFontId };
      object __RetVal = CallNative(Reference, "SetTitleFont", SetTitleFont26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe string GetTitleFont()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTitleFont", GetTitleFont27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    /// <summary>
    /// Same pattern as SetTitleFont, with the style id.
    /// </summary>
    public virtual unsafe bool SetTitleStyle(string pStyleId)
    {
      object[] __Args = new object[] { pStyleId };
      object __RetVal = CallNative(Reference, "SetTitleStyle", SetTitleStyle28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    /// <summary>
    /// The result is cast to string, and a null result stays null.
    /// </summary>
    public virtual unsafe string GetTitleStyle()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTitleStyle", GetTitleStyle29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }
  }
}
