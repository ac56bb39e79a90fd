using System;
using System.Collections.Generic;
namespace DordeNia
{
  /// <summary>
  /// Managed wrapper that holds a raw pointer to a native layoutable object. It only borrows that
  /// pointer: every constructor and SetIFReference store the address as given and never copy it, so
  /// the native object must outlive this wrapper.
  /// </summary>
  public unsafe class CILayoutableObject: CWrapperHelper , ILayoutableObject
  {
    /// <summary>
    /// Type of Member is class in unmanaged C++.
    /// </summary>
    public CalteVik.ILayoutableObject* Reference;
    /// <summary>
    /// Leaves Reference null. Any native call made through it before SetIFReference supplies a
    /// pointer would dereference null.
    /// </summary>
    public CILayoutableObject()
    {
      try
      {
        // The null cast is explicit so that Reference has a defined starting value before a
        // pointer is assigned.
        Reference=((CalteVik.ILayoutableObject*)(null));
      } catch
      {
        // If construction fails, the base helper is disposed before the exception is passed on, so
        // a half-built wrapper holds nothing.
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
        // Reinterprets the IntPtr as the native pointer without copying the object. A zero IntPtr
        // gives a null Reference.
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
        // Stores the caller's pointer as is, so this wrapper and the caller share one native
        // object.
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
      // Replaces the pointer with no release or copy, so the previous native object stays owned by
      // whoever supplied it.
      this.Reference=Arg;
    }
    /// <summary>
    /// Each _Signature method lists the native parameter types, in call order, for one wrapped
    /// method. The trailing number keeps overloads and methods apart. The strings must match the
    /// native type names exactly, or the lookup finds no match.
    /// </summary>
    private List<String> SetLayoutCell0_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("char*");
      return ParameterTypes;
    }
    /// <summary>
    /// An empty list marks a native method that takes no parameters, such as a getter returning its
    /// value directly.
    /// </summary>
    private List<String> GetLayoutCell1_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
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
      // The alignment enums are nested in the native interface, so they are named with the full
      // C++ scope path.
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
    /// The getter lists the same four CQuantity types as the setter, so its values come back
    /// through four parameters instead of one return value.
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
    /// Four double parameters, matching SetPositions20, through which the getter passes back the
    /// positions.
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
    /// Geometry is returned through four int parameters. GetLogicalGeometry25 uses the same shape
    /// for its own values.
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
  } // End Public Class CILayoutableObject :  CWrapperHelper  ,ILayoutableObject 
} // End of namespace DordeNia
