using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Wraps a native facade annotation through a raw pointer, with one signature list per native
/// method, numbered from 0.
/// </summary>
public class CIFacAnnotation : CWrapperHelper, IFacAnnotation{
   		public unsafe CalteVik.IFacAnnotation * Reference;
		public unsafe CIFacAnnotation()
		   {  bool constructed = false;
		      // constructed is set only after the assignment, so a throw inside the try block
		      // reaches Dispose(true) in finally.
		      try {
				// Null until SetIFReference supplies a native object.
				Reference = (CalteVik.IFacAnnotation *) 0;
				constructed = true;
			} finally{
                if (!constructed ) {
					Dispose(true);
				}
			}
}
		public unsafe CIFacAnnotation(IntPtr Arg)
		   {  bool constructed = false;
		      try {
				// A zero IntPtr gives the same null state as the parameterless constructor.
				Reference = (CalteVik.IFacAnnotation *) Arg.ToPointer();
				constructed = true;
			} finally{
                if (!constructed ) {
					Dispose(true);
				}
			}
}
		public unsafe CIFacAnnotation(CalteVik.IFacAnnotation * Arg)
		   {  bool constructed = false;
		      try {
				Reference = Arg;
				constructed = true;
			} finally{
                if (!constructed ) {
					Dispose(true);
				}
			}
}
		/// <summary>
		/// Replaces the field only. The previous pointer is not released here.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IFacAnnotation * Arg)
		   {
				Reference = Arg;
		}
		 private List<string>  BaseObject0_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  Data1_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  SetAnnotationType2_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacAnnotationType"
            }
;

         }
		 private List<string>  GetAnnotationType3_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  SetChartId4_Signature(){
            return new List<string>{
            "char*"
            }
;

         }
		 private List<string>  GetChartId5_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  SetVisible6_Signature(){
            return new List<string>{
            "bool"
            }
;

         }
		 private List<string>  GetVisible7_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  IsVisible8_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  SetAnnotationDragMode9_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacDragMode"
            }
;

         }
		 private List<string>  GetAnnotationDragMode10_Signature(){
            return new List<string>{
            }
;

         }
		 /// <summary>
		 /// The unsigned int comes first in both setter and getter. The setter adds the id as char*
		 /// after it.
		 /// </summary>
		 private List<string>  SetReferencedObjectId11_Signature(){
            return new List<string>{
            "unsigned int",
            "char*"
            }
;

         }
		 private List<string>  GetReferencedObjectId12_Signature(){
            return new List<string>{
            "unsigned int"
            }
;

         }
		 /// <summary>
		 /// Same leading unsigned int as the id pair, followed by the index as a signed int.
		 /// </summary>
		 private List<string>  SetReferencedObjectIndex13_Signature(){
            return new List<string>{
            "unsigned int",
            "int"
            }
;

         }
		 private List<string>  GetReferencedObjectIndex14_Signature(){
            return new List<string>{
            "unsigned int"
            }
;

         }
		 private List<string>  SetAxisTypes15_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacCoordinateType"
            }
;

         }
		 private List<string>  GetAxisTypes16_Signature(){
            return new List<string>{
            }
;

         }
		 /// <summary>
		 /// Two scale types. The getter lists the same two in the same order.
		 /// </summary>
		 private List<string>  SetScaleTypes17_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacScaleType",
            "CalteVik::IFacadeTypes::FacScaleType"
            }
;

         }
		 private List<string>  GetScaleTypes18_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacScaleType",
            "CalteVik::IFacadeTypes::FacScaleType"
            }
;

         }
		 private List<string>  GetSPAnnotation19_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  GetSPHotSpotAnnotation20_Signature(){
            return new List<string>{
            }
;

         }
		 /// <summary>
		 /// Text is passed as a wide std::basic_string, while the chart id is passed as char*.
		 /// </summary>
		 private List<string>  SetText21_Signature(){
            return new List<string>{
            "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"
            }
;

         }
		 private List<string>  GetText22_Signature(){
            return new List<string>{
            "std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >"
            }
;

         }
		 /// <summary>
		 /// Horizontal alignment comes first, then vertical. The getter keeps that order.
		 /// </summary>
		 private List<string>  SetTextAlignmentPosition23_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacTextHorizontalAlignment",
            "CalteVik::IFacadeTypes::FacTextVerticalAlignment"
            }
;

         }
		 private List<string>  GetTextAlignmentPosition24_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacTextHorizontalAlignment",
            "CalteVik::IFacadeTypes::FacTextVerticalAlignment"
            }
;

         }
		 private List<string>  SetTextAlignment25_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacTextAlignment"
            }
;

         }
		 private List<string>  GetTextAlignment26_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  SetTextOrientation27_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacBarTextOrientation"
            }
;

         }
		 private List<string>  GetTextOrientation28_Signature(){
            return new List<string>{
            }
;

         }
		 /// <summary>
		 /// The setter pairs an int with a CQuantity, but the getter lists only the int.
		 /// </summary>
		 private List<string>  SetOffset29_Signature(){
            return new List<string>{
            "int",
            "CalteVik::CQuantity"
            }
;

         }
		 private List<string>  GetOffset30_Signature(){
            return new List<string>{
            "int"
            }
;

         }
		 /// <summary>
		 /// Four outside-behaviour values. Setter and getter list them in the same order and count.
		 /// </summary>
		 private List<string>  SetOutsideBehaviour31_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacOutsideBehaviour",
            "CalteVik::IFacadeTypes::FacOutsideBehaviour",
            "CalteVik::IFacadeTypes::FacOutsideBehaviour",
            "CalteVik::IFacadeTypes::FacOutsideBehaviour"
            }
;

         }
		 private List<string>  GetOutsideBehaviour32_Signature(){
            return new List<string>{
            "CalteVik::IFacadeTypes::FacOutsideBehaviour",
            "CalteVik::IFacadeTypes::FacOutsideBehaviour",
            "CalteVik::IFacadeTypes::FacOutsideBehaviour",
            "CalteVik::IFacadeTypes::FacOutsideBehaviour"
            }
;

         }
		 private List<string>  SetAdditionalLinesVisible33_Signature(){
            return new List<string>{
            "bool"
            }
;

         }
		 private List<string>  GetAdditionalLinesVisible34_Signature(){
            return new List<string>{
            }
;

         }
	}
}
