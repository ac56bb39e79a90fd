/*
 * Wraps a pointer to a native layoutable object and forwards each layout call to it through the
 * inherited CallNative helper. Every public method packs its arguments into an object array and
 * calls CallNative with the native method name and a new list of C++ parameter type strings from a
 * matching private _Signature method. It also passes its own MethodInfo, the managed return type
 * and the native return type name. By-ref outputs are copied back from that array after the call,
 * and return values are unboxed from the object CallNative returns. Reference must point at a
 * native object before any forwarding method runs, set either by a pointer constructor or by
 * SetIFReference.
 */
using System;
using System.Collections.Generic;
namespace DordeNia
{
  public unsafe class CILayoutableObject: CWrapperHelper , ILayoutableObject
  {
    /// <summary>
    /// Type of Member is class in unmanaged C++.
    /// </summary>
    public CalteVik.ILayoutableObject* Reference;
    /// <summary>
    /// Leaves Reference as a null pointer, so SetIFReference has to supply the native object before
    /// any forwarding method is used; otherwise each CallNative call is handed null.
    /// </summary>
    public CILayoutableObject()
    {
      // If the body throws, the catch disposes the partly built wrapper through Dispose(true) and
      // then rethrows with a bare throw, which keeps the original exception and its stack trace;
      // the other constructors use the same guard.
      try
      {
        Reference=((CalteVik.ILayoutableObject*)(null));
      } catch
      {
        this.Dispose(true);
        throw ;
      }
    }
    /// <summary>
    /// Constructor by Context; to be used ONLY by internal code! </summary>
    /// <param name="Arg">class: Type of Member is class in unmanaged C++.  </param>
    public CILayoutableObject (System.IntPtr Arg)
    {
      try
      {
        // No copy is made here: the wrapper shares the native object at the address in Arg, so
        // that object has to stay alive for as long as this wrapper forwards calls to it.
        this.Reference=(CalteVik.ILayoutableObject*)Arg.ToPointer();
      } catch
      {
        this.Dispose(true);
        throw ;
      }
    }
    /// <summary>
    /// Constructor by Context; to be used ONLY by internal code! </summary>
    /// <param name="Arg">class: Type of Member is class in unmanaged C++.  </param>
    public CILayoutableObject (CalteVik.ILayoutableObject* Arg)
    {
      try
      {
        // Stores the pointer exactly as given; a null Arg produces the same state as the default
        // constructor.
        this.Reference=Arg;
      } catch
      {
        this.Dispose(true);
        throw ;
      }
    }
    /// <summary>
    /// Set pointer of corresponding object.
    /// </summary>
    public void SetIFReference( CalteVik.ILayoutableObject* Arg)
    {
      // Replaces the target pointer without disposing or otherwise touching the previous one, and
      // every later forwarding call goes to the new object.
      this.Reference=Arg;
    }
    /// <summary>
    /// Each _Signature method builds a new list of the C++ parameter type names of one native
    /// method, in declaration order. The numeric suffix only keeps the helper names distinct. The
    /// list is passed to CallNative alongside the method name.
    /// </summary>
    private List<String> SetLayoutCell0_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("char*");
      return ParameterTypes;
    }
    /// <summary>
    /// An empty list stands for a native method with no parameters, as used by the getters here
    /// that return their value directly.
    /// </summary>
    private List<String> GetLayoutCell1_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    /// <summary>
    /// The two int entries line up with the iWidth and iHeight ref parameters of GetContentSize, in
    /// that order.
    /// </summary>
    private List<String> GetContentSize2_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("int");
      ParameterTypes.Add("int");
      return ParameterTypes;
    }
    private List<String> SetAlignment3_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::ILayoutableObject::HorizontalAlignment");
      ParameterTypes.Add("CalteVik::ILayoutableObject::VerticalAlignment");
      return ParameterTypes;
    }
    private List<String> GetHorizontalAlignment4_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> GetVerticalAlignment5_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetHorizontalSizePolicy6_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::ILayoutableObject::SizePolicy");
      return ParameterTypes;
    }
    private List<String> SetVerticalSizePolicy7_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::ILayoutableObject::SizePolicy");
      return ParameterTypes;
    }
    private List<String> GetHorizontalSizePolicy8_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> GetVerticalSizePolicy9_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetIndents10_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::CQuantity");
      return ParameterTypes;
    }
    /// <summary>
    /// Lists the same four CQuantity entries as SetIndents; these strings carry only the types, not
    /// whether a parameter is read or written.
    /// </summary>
    private List<String> GetIndents11_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::CQuantity");
      return ParameterTypes;
    }
    private List<String> SetLeftPosition12_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("double");
      return ParameterTypes;
    }
    private List<String> GetLeftPosition13_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetRightPosition14_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("double");
      return ParameterTypes;
    }
    private List<String> GetRightPosition15_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetTopPosition16_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("double");
      return ParameterTypes;
    }
    private List<String> GetTopPosition17_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetBottomPosition18_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("double");
      return ParameterTypes;
    }
    private List<String> GetBottomPosition19_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetPositions20_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("double");
      ParameterTypes.Add("double");
      ParameterTypes.Add("double");
      ParameterTypes.Add("double");
      return ParameterTypes;
    }
    /// <summary>
    /// The four double entries match the four ref parameters of GetPositions in the order left,
    /// right, top, bottom.
    /// </summary>
    private List<String> GetPositions21_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("double");
      ParameterTypes.Add("double");
      ParameterTypes.Add("double");
      ParameterTypes.Add("double");
      return ParameterTypes;
    }
    private List<String> SetCoordinateSystemPosRef22_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("char*");
      return ParameterTypes;
    }
    private List<String> GetCoordinateSystemPosRef23_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    /// <summary>
    /// GetGeometry and GetLogicalGeometry share this four-int shape, matching their left, top,
    /// width, height ref parameters.
    /// </summary>
    private List<String> GetGeometry24_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("int");
      ParameterTypes.Add("int");
      ParameterTypes.Add("int");
      ParameterTypes.Add("int");
      return ParameterTypes;
    }
    private List<String> GetLogicalGeometry25_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("int");
      ParameterTypes.Add("int");
      ParameterTypes.Add("int");
      ParameterTypes.Add("int");
      return ParameterTypes;
    }

    /// <summary>
    /// A null pLayoutCellId is placed in the array as null; how it reaches the native char*
    /// parameter is decided inside CallNative.
    /// </summary>
    public virtual unsafe void SetLayoutCell(string pLayoutCellId)
    {
      object[] __Args = new object[] { pLayoutCellId };
      // GetCurrentMethod yields the MethodInfo of this wrapper method itself. The last two
      // return-type arguments give the managed type used for the result and the native return type
      // name, here void for both.
      CallNative(Reference, "SetLayoutCell", SetLayoutCell0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe string GetLayoutCell()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLayoutCell", GetLayoutCell1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      // Casting a null result to string yields null instead of throwing.
      return (string)__RetVal;
    }

    public virtual unsafe void GetContentSize(ref int iWidth, ref int iHeight)
    {
      // The array holds boxed copies of iWidth and iHeight, so the caller's variables change only
      // through the copy-back that follows the call.
      object[] __Args = new object[] { iWidth, iHeight };
      CallNative(Reference, "GetContentSize", GetContentSize2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // Reads each output from its array slot into the ref parameter. This only has an effect if
      // CallNative stores the native results back into those slots. For example, if slot 0 holds a
      // boxed 640 after the call, iWidth becomes 640. A slot holding another type makes the
      // unboxing cast throw InvalidCastException.
      iWidth = (int)__Args[0]; iHeight = (int)__Args[1];
    }

    public virtual unsafe void SetAlignment(HorizontalAlignment eHAlign, VerticalAlignment eVAlign)
    {
      object[] __Args = new object[] { eHAlign, eVAlign };
      CallNative(Reference, "SetAlignment", SetAlignment3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe HorizontalAlignment GetHorizontalAlignment()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetHorizontalAlignment", GetHorizontalAlignment4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HorizontalAlignment), "CalteVik::ILayoutableObject::HorizontalAlignment", __Args);
      // Unboxing to the enum throws NullReferenceException if CallNative returns null, and
      // InvalidCastException if it returns an unrelated type; the other enum and double getters
      // follow the same rule.
      return (HorizontalAlignment)__RetVal;
    }

    public virtual unsafe VerticalAlignment GetVerticalAlignment()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetVerticalAlignment", GetVerticalAlignment5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(VerticalAlignment), "CalteVik::ILayoutableObject::VerticalAlignment", __Args);
      return (VerticalAlignment)__RetVal;
    }

    public virtual unsafe void SetHorizontalSizePolicy(SizePolicy ePolicy)
    {
      object[] __Args = new object[] { ePolicy };
      CallNative(Reference, "SetHorizontalSizePolicy", SetHorizontalSizePolicy6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void SetVerticalSizePolicy(SizePolicy ePolicy)
    {
      object[] __Args = new object[] { ePolicy };
      CallNative(Reference, "SetVerticalSizePolicy", SetVerticalSizePolicy7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe SizePolicy GetHorizontalSizePolicy()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetHorizontalSizePolicy", GetHorizontalSizePolicy8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SizePolicy), "CalteVik::ILayoutableObject::SizePolicy", __Args);
      return (SizePolicy)__RetVal;
    }

    public virtual unsafe SizePolicy GetVerticalSizePolicy()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetVerticalSizePolicy", GetVerticalSizePolicy9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SizePolicy), "CalteVik::ILayoutableObject::SizePolicy", __Args);
      return (SizePolicy)__RetVal;
    }

    /// <summary>
    /// The indents are passed by ref and read back after the call, so SetIndents can alter the
    /// caller's CQuantity variables if CallNative rewrites the array slots.
    /// </summary>
    public virtual unsafe void SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
    {
      object[] __Args = new object[] { left, top, right, bottom };
      CallNative(Reference, "SetIndents", SetIndents10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
    }

    public virtual unsafe void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
    {
      object[] __Args = new object[] { left, top, right, bottom };
      CallNative(Reference, "GetIndents", GetIndents11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
    }

    public virtual unsafe void SetLeftPosition(double dLeftPosition)
    {
      object[] __Args = new object[] { dLeftPosition };
      CallNative(Reference, "SetLeftPosition", SetLeftPosition12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetLeftPosition()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetLeftPosition", GetLeftPosition13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    public virtual unsafe void SetRightPosition(double dRightPosition)
    {
      object[] __Args = new object[] { dRightPosition };
      CallNative(Reference, "SetRightPosition", SetRightPosition14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetRightPosition()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetRightPosition", GetRightPosition15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    public virtual unsafe void SetTopPosition(double dTopPosition)
    {
      object[] __Args = new object[] { dTopPosition };
      CallNative(Reference, "SetTopPosition", SetTopPosition16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetTopPosition()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetTopPosition", GetTopPosition17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    public virtual unsafe void SetBottomPosition(double dBottomPosition)
    {
      object[] __Args = new object[] { dBottomPosition };
      CallNative(Reference, "SetBottomPosition", SetBottomPosition18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetBottomPosition()
    {
      object[] __Args = new object[] { };
      object __RetVal = CallNative(Reference, "GetBottomPosition", GetBottomPosition19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
      return (double)__RetVal;
    }

    /// <summary>
    /// The order here, in the signature list and in GetPositions is left, right, top, bottom, which
    /// differs from the left, top, right, bottom order of SetIndents and GetIndents; keep each list
    /// and its array in step when editing.
    /// </summary>
    public virtual unsafe void SetPositions(double dLeftPosition, double dRightPosition, double dTopPosition, double dBottomPosition)
    {
      object[] __Args = new object[] { dLeftPosition, dRightPosition, dTopPosition, dBottomPosition };
      CallNative(Reference, "SetPositions", SetPositions20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void GetPositions(ref double dLeftPosition, ref double dRightPosition, ref double dTopPosition, ref double dBottomPosition)
    {
      object[] __Args = new object[] { dLeftPosition, dRightPosition, dTopPosition, dBottomPosition };
      CallNative(Reference, "GetPositions", GetPositions21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      dLeftPosition = (double)__Args[0]; dRightPosition = (double)__Args[1]; dTopPosition = (double)__Args[2]; dBottomPosition = (double)__Args[3];
    }

    public virtual unsafe bool SetCoordinateSystemPosRef(string pId)
    {
      object[] __Args = new object[] { pId };
      // Returns the native bool as CallNative reports it; a null result makes this unboxing cast
      // throw.
      object __RetVal = CallNative(Reference, "SetCoordinateSystemPosRef", SetCoordinateSystemPosRef22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      return (bool)__RetVal;
    }

    public virtual unsafe string GetCoordinateSystemPosRef()
    {
      object[] __Args = new object[] { };
      // Uses the same char* to string return conversion as GetLayoutCell.
      object __RetVal = CallNative(Reference, "GetCoordinateSystemPosRef", GetCoordinateSystemPosRef23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
      return (string)__RetVal;
    }

    public virtual unsafe void GetGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight)
    {
      object[] __Args = new object[] { iLeft, iTop, iWidth, iHeight };
      CallNative(Reference, "GetGeometry", GetGeometry24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      // Each of the four outputs is read from its own slot, with indices 0 to 3 matching the order
      // in which the arguments were packed.
      iLeft = (int)__Args[0]; iTop = (int)__Args[1]; iWidth = (int)__Args[2]; iHeight = (int)__Args[3];
    }

    public virtual unsafe void GetLogicalGeometry(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight)
    {
      object[] __Args = new object[] { iLeft, iTop, iWidth, iHeight };
      CallNative(Reference, "GetLogicalGeometry", GetLogicalGeometry25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      iLeft = (int)__Args[0]; iTop = (int)__Args[1]; iWidth = (int)__Args[2]; iHeight = (int)__Args[3];
    }
  } // End Public Class CILayoutableObject :  CWrapperHelper  ,ILayoutableObject 
} // End of namespace DordeNia
