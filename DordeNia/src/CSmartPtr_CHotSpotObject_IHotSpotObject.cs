using System.Runtime.InteropServices;

namespace DordeNia
{
   //'/ interface wrapper              CalteVik::CSmartPtr<CHotSpotObject,IHotSpotObject>
   //'/ private derived weak pointer          CalteVik::CPtr
   [ComVisibleAttribute(false)]
   public class CSmartPtr_CHotSpotObject_IHotSpotObject : CIHotSpotObject
   {
      /// <summary>
      /// A bare pointer to CalteVik bt, not tracked by the garbage collector.
      /// </summary>
      public unsafe CalteVik.bt* Reference;

      /// <summary>
      /// Constructor forms 0 to 4 record, in turn: one char* with a display pointer, two char* with
      /// a display pointer, a CPtr pointer, another smart pointer of this type, and no parameters.
      /// </summary>
      private System.Collections.Generic.List<string> CSmartPtr_CHotSpotObject_IHotSpotObject0_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("char*");
         Signature.Add ("CalteVik::CChartDisplay*");
         return Signature;
      }

      private System.Collections.Generic.List<string> CSmartPtr_CHotSpotObject_IHotSpotObject1_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("char*");
         Signature.Add ("char*");
         Signature.Add ("CalteVik::CChartDisplay*");
         return Signature;
      }

      private System.Collections.Generic.List<string> CSmartPtr_CHotSpotObject_IHotSpotObject2_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::CPtr*");
         return Signature;
      }

      private System.Collections.Generic.List<string> CSmartPtr_CHotSpotObject_IHotSpotObject3_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::CSmartPtr<CalteVik::CHotSpotObject,CalteVik::IHotSpotObject>");
         return Signature;
      }

      private System.Collections.Generic.List<string> CSmartPtr_CHotSpotObject_IHotSpotObject4_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> Create5_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Create records the same three types as constructor form 1, and Find6 records the same
         // two as form 0.
         Signature.Add ("char*");
         Signature.Add ("char*");
         Signature.Add ("CalteVik::CChartDisplay*");
         return Signature;
      }

      private System.Collections.Generic.List<string> Find6_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("char*");
         Signature.Add ("CalteVik::CChartDisplay*");
         return Signature;
      }

      /// <summary>
      /// No parameters are recorded.
      /// </summary>
      private System.Collections.Generic.List<string> operator__ref7_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      /// <summary>
      /// An empty smart pointer: no object until one is attached.
      /// </summary>
      public unsafe CSmartPtr_CHotSpotObject_IHotSpotObject()
      {
         Reference = null;
      }

      /// <summary>
      /// Arg is the address of a native smart pointer (object pointer first), as the native side
      /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
      /// </summary>
      public unsafe CSmartPtr_CHotSpotObject_IHotSpotObject(System.IntPtr Arg)
      {
         AttachSmartPtr(Arg);
      }

      public unsafe CSmartPtr_CHotSpotObject_IHotSpotObject(CSmartPtr_CHotSpotObject_IHotSpotObject Arg)
      {
         AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
      }

      /// <summary>
      /// Finds the object with the id pId in the chart display; empty when there is none.
      /// </summary>
      public unsafe CSmartPtr_CHotSpotObject_IHotSpotObject(string pId, CChartDisplay pChartDisplay)
      {
         object[] __Args = new object[] { pId, pChartDisplay };
         TakeSmartPtr((CSmartPtr_CHotSpotObject_IHotSpotObject)CallNative(null, "Find", CSmartPtr_CHotSpotObject_IHotSpotObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotObject_IHotSpotObject), "CalteVik::CSmartPtr<CalteVik::CHotSpotObject,CalteVik::IHotSpotObject>", __Args));
      }

      /// <summary>
      /// Creates an object of the class pClassName with the id pId in the chart display, or takes
      /// the one that already has that id.
      /// </summary>
      public unsafe CSmartPtr_CHotSpotObject_IHotSpotObject(string pClassName, string pId, CChartDisplay pChartDisplay)
      {
         object[] __Args = new object[] { pClassName, pId, pChartDisplay };
         TakeSmartPtr((CSmartPtr_CHotSpotObject_IHotSpotObject)CallNative(null, "Create", CSmartPtr_CHotSpotObject_IHotSpotObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotObject_IHotSpotObject), "CalteVik::CSmartPtr<CalteVik::CHotSpotObject,CalteVik::IHotSpotObject>", __Args));
      }

      public static CSmartPtr_CHotSpotObject_IHotSpotObject Create(string pClassName, string pId, CChartDisplay pChartDisplay)
      {
         return new CSmartPtr_CHotSpotObject_IHotSpotObject(pClassName, pId, pChartDisplay);
      }

      public static CSmartPtr_CHotSpotObject_IHotSpotObject Find(string pId, CChartDisplay pChartDisplay)
      {
         return new CSmartPtr_CHotSpotObject_IHotSpotObject(pId, pChartDisplay);
      }

      /// <summary>
      /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
      /// object pointer is the one the smart pointer held when it was attached.
      /// </summary>
      [global::System.Runtime.CompilerServices.SpecialName]
      public virtual unsafe IHotSpotObject op_MemberSelection()
      {
         return (CIHotSpotObject)ConvertReturn(typeof(CIHotSpotObject), "CalteVik::IHotSpotObject*", new System.IntPtr(base.Reference));
      }

      /// <summary>
      /// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
      /// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
      /// </summary>
      private unsafe void AttachSmartPtr(System.IntPtr Arg)
      {
         ReleaseSmartPtr();
         if (Arg == System.IntPtr.Zero)
         {
            base.Reference = null;
            return;
         }
         int Size = sizeof(global::CalteVik.CSmartPtrBase);
         System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
         System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
         Reference = (CalteVik.bt*)Copy.ToPointer();
         base.Reference = (global::CalteVik.IHotSpotObject*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
         SetSPBase(Reference);
      }

      /// <summary>
      /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
      /// </summary>
      private unsafe void TakeSmartPtr(CSmartPtr_CHotSpotObject_IHotSpotObject Other)
      {
         ReleaseSmartPtr();
         if (Other == null)
         {
            base.Reference = null;
            return;
         }
         Reference = Other.Reference;
         base.Reference = ((CIHotSpotObject)Other).Reference;
         Other.Reference = null;
         Other.SetSPBase(null);
         SetSPBase(Reference);
      }

      private unsafe void ReleaseSmartPtr()
      {
         if (Reference != null)
         {
            SetSPBase(null);
            System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
            Reference = null;
         }
      }

      protected override unsafe void ReleaseUnmanaged()
      {
         ReleaseSmartPtr();
         base.ReleaseUnmanaged();
      }
   } // CSmartPtr_CHotSpotObject_IHotSpotObject
}
