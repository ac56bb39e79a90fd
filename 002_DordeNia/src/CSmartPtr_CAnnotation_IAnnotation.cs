using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Smart-pointer wrapper for annotations. Entries 0 to 4 are the native constructor overloads, and
/// the number suffix keeps overloads with the same name apart.
/// </summary>
public class CSmartPtr_CAnnotation_IAnnotation: CIAnnotation{
   		public unsafe dn * Reference;
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 /// <summary>
 		 /// Overload 3 takes a smart pointer of the same pair of types, and overload 4 takes none.
 		 /// </summary>
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::CAnnotation,CalteVik::IAnnotation>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_CAnnotation_IAnnotation4_Signature(){
            return new List<string>{
            }
;

         }
         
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
