using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Smart-pointer wrapper for cartesian 3D grids. Overload 0 takes a name and the chart display, and
/// overload 1 adds one more char* before them.
/// </summary>
public class CSmartPtr_C3DGridCartesian_I3DGridCartesian: CI3DGridCartesian{
   		public unsafe ds * Reference;
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::C3DGridCartesian,CalteVik::I3DGridCartesian>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian4_Signature(){
            return new List<string>{
            }
;

         }
         
 		 /// <summary>
 		 /// Repeats overload 1's parameters, while Find6 repeats overload 0's.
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
