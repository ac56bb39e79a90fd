/*
 * Holds a pointer obtained from a native offset-manager object, together with methods that
 * describe the C++ parameter types of that object's native methods. The only constructor passes
 * the given address and a fixed byte count to the inherited CopyObject helper and keeps the
 * pointer it returns, rather than storing the caller's pointer. Each _Signature method returns a
 * new list of type names in native parameter order. This is the same form that CILayoutableObject
 * hands to CallNative together with a method name.
 */
using System;
using System.Collections.Generic;
namespace DordeNia
{
  public unsafe class COffsetManager: CWrapperHelper 
  {
    /// <summary>
    /// Type of Member is class in unmanaged C++.
    /// </summary>
    public CalteVik.COffsetManager* Reference;
    /// <summary>
    /// Constructor by Context; to be used ONLY by internal code! </summary>
    /// <param name="Arg">  </param>
    public COffsetManager (System.IntPtr Arg)
    {
      // If CopyObject throws, the catch disposes this partly built wrapper through Dispose(true)
      // and rethrows the original exception.
      try
      {
        // A fixed byte count handed to CopyObject; it is not read from the native side, so a
        // change in the native object's layout needs a matching change here.
        const Int32 COFFSETMANAGER_SIZE = 184;
        // Reference receives the pointer that CopyObject returns, not Arg itself.
        this.Reference=(CalteVik.COffsetManager*)(CopyObject(Arg.ToPointer(),COFFSETMANAGER_SIZE));
      } catch
      {
        this.Dispose(true);
        throw ;
      }
    }
    private List<String> COffsetManager0_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("char*");
      return ParameterTypes;
    }
    private List<String> GetClass1_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> BaseObject2_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> QuantityChanged3_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetDeltaOffsets4_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::CQuantity");
      return ParameterTypes;
    }
    private List<String> GetDeltaOffsets5_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::CQuantity");
      return ParameterTypes;
    }
    private List<String> SetBoxArrangeOrder6_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::IOffsetManager::BoxArrangeOrder");
      return ParameterTypes;
    }
    private List<String> GetBoxArrangeOrder7_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetBoxArrangeAddOffset8_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::CQuantity");
      return ParameterTypes;
    }
    private List<String> GetBoxArrangeAddOffset9_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> SetBoxArrangeWrapMode10_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode");
      return ParameterTypes;
    }
    private List<String> GetBoxArrangeWrapMode11_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    /// <summary>
    /// The four entries are in the order int, BoxArrangeOrder, CQuantity, BoxArrangeWrapMode, and
    /// GetBoxArrangeProperties lists the same four in the same order.
    /// </summary>
    private List<String> SetBoxArrangeProperties12_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("int");
      ParameterTypes.Add("CalteVik::IOffsetManager::BoxArrangeOrder");
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode");
      return ParameterTypes;
    }
    private List<String> GetBoxArrangeProperties13_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("int");
      ParameterTypes.Add("CalteVik::IOffsetManager::BoxArrangeOrder");
      ParameterTypes.Add("CalteVik::CQuantity");
      ParameterTypes.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode");
      return ParameterTypes;
    }
    /// <summary>
    /// Container types are written in their full C++ spelling, including the allocator argument,
    /// just as the set type and the smart-pointer type are in the lists below.
    /// </summary>
    private List<String> GetBoxArrangeSpecialGroupIds14_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("std::vector<int,std::allocator<int> >");
      return ParameterTypes;
    }
    private List<String> RemoveBoxArrangeSpecialGroupIds15_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("std::vector<int,std::allocator<int> >");
      return ParameterTypes;
    }
    private List<String> MarkEntriesDirty16_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      return ParameterTypes;
    }
    private List<String> AddReferencedStyleObjects17_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("std::set<char const *,CalteVik::CBaseObject::ConstCharComparator,std::allocator<char const *> >");
      return ParameterTypes;
    }
    private List<String> UpdateFromTemplate18_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
      ParameterTypes.Add("bool");
      return ParameterTypes;
    }
    /// <summary>
    /// Lists an int, two CRect&lt;int&gt; values and a vector of CRect&lt;float&gt;, in that order.
    /// </summary>
    private List<String> AddClippingRectsForGroup19_Signature()
    {
      List<String> ParameterTypes = new List<String>();
      ParameterTypes.Add("int");
      ParameterTypes.Add("CalteVik::CRect<int>");
      ParameterTypes.Add("CalteVik::CRect<int>");
      ParameterTypes.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
      return ParameterTypes;
    }
  } // End Public Class COffsetManager :  CWrapperHelper  
} // End of namespace DordeNia
