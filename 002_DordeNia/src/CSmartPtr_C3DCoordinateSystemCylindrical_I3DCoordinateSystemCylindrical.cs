using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Smart-pointer wrapper for cylindrical 3D coordinate systems. Its eight signature lists match the
/// other smart-pointer wrappers entry for entry, and only the template types differ.
/// </summary>
public class CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical: CI3DCoordinateSystemCylindrical{
   		public unsafe dr * Reference;
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 /// <summary>
 		 /// Spelled as the full native template type, with both type arguments qualified by
 		 /// CalteVik::.
 		 /// </summary>
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemCylindrical,CalteVik::I3DCoordinateSystemCylindrical>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical4_Signature(){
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
