using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Hot-spot counterpart of the annotation smart pointer, with the same eight entries in the same
/// order.
/// </summary>
public class CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation: CIHotSpotAnnotation{
   		public unsafe dp * Reference;
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::CHotSpotAnnotation,CalteVik::IHotSpotAnnotation>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation4_Signature(){
            return new List<string>{
            }
;

         }
         
 		 /// <summary>
 		 /// Create5 has the same parameters as overload 1. Find6 has the same parameters as
 		 /// overload 0, with one char* fewer than Create.
 		 /// </summary>
 		 private List<string>  Create5_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  Find6_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  operator__ref7_Signature(){
            return new List<string>{
            }
;

         }
}
}
