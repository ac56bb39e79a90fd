/*
 * Forwards each IObjectManagement call to a native object through the inherited CallNative helper.
 * A native pointer is stored in Reference by a constructor or by SetIFReference. Every wrapper
 * method passes that pointer along with the native method name, a freshly built list of native
 * parameter type names, the current MethodInfo, the managed and native return types and a boxed
 * argument array. Results come back as object and are unboxed or cast, and ref list parameters are
 * read back from the argument array after the call.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
   /// <summary>
   /// Wraps a native IObjectManagement interface pointer. Unlike CRect_int, no constructor here
   /// calls CopyObject. The stored pointer is the caller's object, so that object must outlive this
   /// wrapper.
   /// </summary>
   public class CIObjectManagement : CWrapperHelper,IObjectManagement
   {
      /// <summary>
      /// Every wrapper method passes this field as the first CallNative argument. Because the field
      /// is public, it can be reassigned directly as well as through SetIFReference.
      /// </summary>
      public unsafe CalteVik.IObjectManagement* Reference;

      /// <summary>
      /// Reference stays null until SetIFReference supplies a pointer.
      /// </summary>
      public unsafe CIObjectManagement()
      {
         try
         {
            Reference=null;
         }
         catch
         {
            // Dispose(true) runs before the rethrow, and the bare throw keeps the original
            // exception and its stack trace.
            this.Dispose(true);
            throw;
         }
      }

      public unsafe CIObjectManagement(IntPtr Arg)
      {
         try
         {
            // The IntPtr is cast as given. A zero IntPtr yields a null Reference.
            Reference=(CalteVik.IObjectManagement*)Arg.ToPointer();
         }
         catch
         {
            this.Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Stores the pointer as is, with no null check. A null Arg leaves the wrapper in the same
      /// state as the parameterless constructor.
      /// </summary>
      public unsafe CIObjectManagement(CalteVik.IObjectManagement* Arg)
      {
         try
         {
            Reference=Arg;
         }
         catch
         {
            this.Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Only replaces the stored pointer. The previous one is not released or disposed here.
      /// </summary>
      public unsafe void SetIFReference(CalteVik.IObjectManagement* Arg)
      {
         // There is no check on Arg, and every later wrapper call uses the new pointer.
         this.Reference=Arg;
      }
      /// <summary>
      /// Two char* strings, then a ZPosition. MoveTo3 has the same shape.
      /// </summary>
      private List<String> AddObject0_Signature()
      {
         // A new list is built on every call, so a caller can keep or change it without affecting
         // later calls. Its entries follow the native parameter order, and AddObject builds its
         // argument array in that same order.
         List<String> method=new List<String>();
         method.Add("char*");
         method.Add("char*");
         method.Add("CalteVik::ICoreTypes::ZPosition");
         return method;
      }

      private List<String> ToFront1_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         return method;
      }

      private List<String> ToBack2_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         return method;
      }

      private List<String> MoveTo3_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         method.Add("char*");
         method.Add("CalteVik::ICoreTypes::ZPosition");
         return method;
      }

      private List<String> Remove4_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         return method;
      }

      private List<String> GetAllObjectIds5_Signature()
      {
         List<String> method=new List<String>();
         // The native side takes one vector of C strings, and GetAllObjectIds puts its
         // List<string> in that position.
         method.Add("std::vector<char const *,std::allocator<char const *> >");
         return method;
      }

      private List<String> GetFilteredObjectIds6_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         method.Add("CalteVik::IObjectManagement::FilterMethod");
         // The vector comes last here, which matches slot 2 of the argument array that
         // GetFilteredObjectIds reads back.
         method.Add("std::vector<char const *,std::allocator<char const *> >");
         return method;
      }

      private List<String> GetObjectCount7_Signature()
      {
         // An empty list stands for a native method with no parameters, which matches the empty
         // argument array in GetObjectCount.
         List<String> method=new List<String>();
         return method;
      }

      private List<String> Sort8_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         return method;
      }

      private List<String> SortByObjectManagement9_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         return method;
      }

      /// <summary>
      /// Two ints, the CHitInfo vector, a HitSort value and a final int, in native order.
      /// </summary>
      private List<String> GetHitList10_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("std::vector<CalteVik::CHitInfo,std::allocator<CalteVik::CHitInfo> >");
         method.Add("CalteVik::IObjectManagement::HitSort");
         method.Add("int");
         return method;
      }

      private List<String> GetLayer11_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         return method;
      }

      public virtual unsafe bool AddObject(string pId, string pRefId, ZPosition eZPosition)
      {
         object[] __Args = new object[] { pId, pRefId, eZPosition };
         // The result is unboxed to bool. A null result throws NullReferenceException, and a boxed
         // value of another type throws InvalidCastException.
         object __RetVal = CallNative(Reference, "AddObject", AddObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe bool ToFront(string pId)
      {
         object[] __Args = new object[] { pId };
         object __RetVal = CallNative(Reference, "ToFront", ToFront1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe bool ToBack(string pId)
      {
         object[] __Args = new object[] { pId };
         object __RetVal = CallNative(Reference, "ToBack", ToBack2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe bool MoveTo(string pId, string pRefId, ZPosition eZPosition)
      {
         object[] __Args = new object[] { pId, pRefId, eZPosition };
         object __RetVal = CallNative(Reference, "MoveTo", MoveTo3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe bool Remove(string pId)
      {
         object[] __Args = new object[] { pId };
         object __RetVal = CallNative(Reference, "Remove", Remove4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void GetAllObjectIds(ref List<string> objectIdVector)
      {
         // The caller's list goes into slot 0 of the argument array, the position of the single
         // vector entry in the signature.
         object[] __Args = new object[] { objectIdVector };
         CallNative(Reference, "GetAllObjectIds", GetAllObjectIds5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Reads slot 0 back so that, if CallNative stores a different list there, the caller's
         // variable points to it. Otherwise the same list object is assigned again.
         objectIdVector = (List<string>)__Args[0];
      }

      public virtual unsafe void GetFilteredObjectIds(string pFilterString, FilterMethod eFilterMethod, ref List<string> objectIdVector)
      {
         object[] __Args = new object[] { pFilterString, eFilterMethod, objectIdVector };
         CallNative(Reference, "GetFilteredObjectIds", GetFilteredObjectIds6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Slot 2 holds the vector, matching the third entry of GetFilteredObjectIds6_Signature.
         objectIdVector = (List<string>)__Args[2];
      }

      public virtual unsafe int GetObjectCount()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetObjectCount", GetObjectCount7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         return (int)__RetVal;
      }

      public virtual unsafe void Sort(string pId)
      {
         object[] __Args = new object[] { pId };
         // The call is void, so whatever CallNative returns is discarded, and typeof(void) with
         // "void" describes the absent result.
         CallNative(Reference, "Sort", Sort8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool SortByObjectManagement(string pId)
      {
         object[] __Args = new object[] { pId };
         object __RetVal = CallNative(Reference, "SortByObjectManagement", SortByObjectManagement9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe int GetHitList(int x, int y, ref List<WHitInfo> hitInfo, HitSort eSort, int nCaptureDistance)
      {
         object[] __Args = new object[] { x, y, hitInfo, eSort, nCaptureDistance };
         // The five arguments map one to one onto the five signature entries: x and y, then the
         // list, the sort mode and the capture distance.
         object __RetVal = CallNative(Reference, "GetHitList", GetHitList10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         // The list is read back before the int result is unboxed, so the caller's variable is
         // already updated even if that unboxing then throws.
         hitInfo = (List<WHitInfo>)__Args[2];
         return (int)__RetVal;
      }

      public virtual unsafe ILayer GetLayer(string pLayerId)
      {
         object[] __Args = new object[] { pLayerId };
         // Both the managed wrapper type CILayer and the native pointer type name are passed. The
         // result is then cast to ILayer, so a null result gives null, while an object that does
         // not implement ILayer throws InvalidCastException.
         object __RetVal = CallNative(Reference, "GetLayer", GetLayer11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CILayer), "CalteVik::ILayer*", __Args);
         return (ILayer)__RetVal;
      }
   }
}
