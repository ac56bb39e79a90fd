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

   } // CSmartPtr_CHotSpotObject_IHotSpotObject
}
