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
         this.Reference=Arg;
      }
      /// <summary>
      /// Two char* strings, then a ZPosition. MoveTo3 has the same shape.
      /// </summary>
      private List<String> AddObject0_Signature()
      {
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
         method.Add("std::vector<char const *,std::allocator<char const *> >");
         return method;
      }

      private List<String> GetFilteredObjectIds6_Signature()
      {
         List<String> method=new List<String>();
         method.Add("char*");
         method.Add("CalteVik::IObjectManagement::FilterMethod");
         method.Add("std::vector<char const *,std::allocator<char const *> >");
         return method;
      }

      private List<String> GetObjectCount7_Signature()
      {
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
   }
}
