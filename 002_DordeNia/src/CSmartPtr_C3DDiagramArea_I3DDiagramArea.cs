using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Smart-pointer wrapper for 3D diagram areas. Entries 0 to 4 are constructor overloads, and
/// Create, Find and operator__ref follow as 5 to 7.
/// </summary>
public class CSmartPtr_C3DDiagramArea_I3DDiagramArea: CI3DDiagramArea{
   		public unsafe dq * Reference;
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 /// <summary>
 		 /// Overload 2 takes a CPtr pointer instead of a name string and chart display.
 		 /// </summary>
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::C3DDiagramArea,CalteVik::I3DDiagramArea>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DDiagramArea_I3DDiagramArea4_Signature(){
            return new List<string>{
            }
;

         }
         
 		 /// <summary>
 		 /// Same parameter list as overload 1. Find6 below repeats overload 0.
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
