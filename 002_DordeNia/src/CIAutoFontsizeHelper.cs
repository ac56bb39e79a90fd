using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Wraps a native auto-fontsize helper through a raw pointer. Each private *_Signature method lists
/// the native parameter types of one method, in call order, and its number suffix is its position
/// counting from 0.
/// </summary>
public class CIAutoFontsizeHelper : CWrapperHelper, IAutoFontsizeHelper{
   		public unsafe CalteVik.IAutoFontsizeHelper * Reference;
		public unsafe CIAutoFontsizeHelper()
		   {  bool constructed = false;
		      // constructed is set only after the pointer is stored. If anything in the try block
		      // throws, the finally block calls Dispose(true) on the partly built wrapper.
		      try {
				// Starts as a null pointer until SetIFReference attaches a native object.
				Reference = (CalteVik.IAutoFontsizeHelper *) 0;
				constructed = true;
			} finally{
                if (!constructed ) {
					Dispose(true);
				}
			}
}
		public unsafe CIAutoFontsizeHelper(IntPtr Arg)
		   {  bool constructed = false;
		      try {
				Reference = (CalteVik.IAutoFontsizeHelper *) Arg.ToPointer();
				constructed = true;
			} finally{
                if (!constructed ) {
					Dispose(true);
				}
			}
}
		public unsafe CIAutoFontsizeHelper(CalteVik.IAutoFontsizeHelper * Arg)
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
		/// Only the field is overwritten. Nothing here releases the pointer it replaces.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IAutoFontsizeHelper * Arg)
		   {
				Reference = Arg;
		}
		 /// <summary>
		 /// An empty list means the native method takes no parameters.
		 /// </summary>
		 private List<string>  BaseObject0_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  SetChartDisplay1_Signature(){
            return new List<string>{
            "CalteVik::CChartDisplay*"
            }
;

         }
		 private List<string>  SetRefLayoutCell2_Signature(){
            return new List<string>{
            "char*"
            }
;

         }
		 private List<string>  GetRefLayoutCell3_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  SetEnableFontAutosize4_Signature(){
            return new List<string>{
            "bool"
            }
;

         }
		 private List<string>  GetEnableFontAutosize5_Signature(){
            return new List<string>{
            }
;

         }
		 private List<string>  SetEnableSymbolAutosize6_Signature(){
            return new List<string>{
            "bool"
            }
;

         }
		 private List<string>  GetEnableSymbolAutosize7_Signature(){
            return new List<string>{
            }
;

         }
		 /// <summary>
		 /// Two CQuantity values. The getter lists the same two, so a getter's list also covers
		 /// every parameter, not only inputs.
		 /// </summary>
		 private List<string>  SetPreferredSize8_Signature(){
            return new List<string>{
            "CalteVik::CQuantity",
            "CalteVik::CQuantity"
            }
;

         }
		 private List<string>  GetPreferredSize9_Signature(){
            return new List<string>{
            "CalteVik::CQuantity",
            "CalteVik::CQuantity"
            }
;

         }
		 private List<string>  UpdateScalingFactors10_Signature(){
            return new List<string>{
            }
;

         }
	}
}
