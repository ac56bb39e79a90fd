/*
 * Forwards calls from managed code to a native auto-fontsize helper object reached through the raw
 * Reference pointer. Each public method boxes its arguments into an object array. It then hands
 * CallNative, inherited from CWrapperHelper, the pointer, the native method name, the private
 * signature list with the same number suffix, its own MethodInfo and the managed and native return
 * types, and casts the boxed result. Methods with ref parameters copy the array entries back after
 * the call. Reference is null after the parameterless constructor, so a native object has to be
 * supplied through SetIFReference or a pointer constructor before any forwarding call.
 */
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
   		/// <summary>
   		/// Target of every forwarding call below. Every method passes it to CallNative as it
   		/// stands, so whatever it holds at call time decides which native object is used.
   		/// </summary>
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
		/// <summary>
		/// Accepts the native object's address as an IntPtr. The same try/finally guard as the
		/// parameterless constructor applies.
		/// </summary>
		public unsafe CIAutoFontsizeHelper(IntPtr Arg)
		   {  bool constructed = false;
		      try {
				// IntPtr.Zero becomes a null pointer, the same state the parameterless constructor
				// leaves.
				Reference = (CalteVik.IAutoFontsizeHelper *) Arg.ToPointer();
				constructed = true;
			} finally{
                if (!constructed ) {
					Dispose(true);
				}
			}
}
		/// <summary>
		/// Stores the typed pointer directly. Nothing else is done with it here.
		/// </summary>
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

		 /// <summary>
		 /// Takes no arguments. The boxed result is cast to the base-object smart-pointer wrapper,
		 /// the same type given to CallNative through typeof.
		 /// </summary>
		 public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		 {
		 	object[] __Args = new object[] { };
		 	// The managed return type and its native spelling are passed as a pair, as in every
		 	// call below. Changing one means changing the other, and the signature list as well.
		 	object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
		 	return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		 }

		 /// <summary>
		 /// pCD goes into the array at index 0. After the call that entry is cast back and
		 /// assigned, so whatever CallNative leaves there replaces the caller's value.
		 /// </summary>
		 public virtual unsafe void SetChartDisplay(ref CChartDisplay pCD)
		 {
		 	object[] __Args = new object[] { pCD };
		 	CallNative(Reference, "SetChartDisplay", SetChartDisplay1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 	pCD = (CChartDisplay)__Args[0];
		 }

		 /// <summary>
		 /// The id is the single char* argument. The parameter is not ref, so nothing is read back
		 /// from the array.
		 /// </summary>
		 public virtual unsafe void SetRefLayoutCell(string cLayoutCellId)
		 {
		 	object[] __Args = new object[] { cLayoutCellId };
		 	CallNative(Reference, "SetRefLayoutCell", SetRefLayoutCell2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 /// <summary>
		 /// A null result passes the (string) cast and reaches the caller as null.
		 /// </summary>
		 public virtual unsafe string GetRefLayoutCell()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetRefLayoutCell", GetRefLayoutCell3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		 	return (string)__RetVal;
		 }

		 public virtual unsafe void SetEnableFontAutosize(bool bEnableFontAutosize)
		 {
		 	object[] __Args = new object[] { bEnableFontAutosize };
		 	CallNative(Reference, "SetEnableFontAutosize", SetEnableFontAutosize4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 public virtual unsafe bool GetEnableFontAutosize()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetEnableFontAutosize", GetEnableFontAutosize5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	// Unboxing to bool throws if CallNative returns null or a box of another type.
		 	// GetEnableSymbolAutosize below behaves the same way.
		 	return (bool)__RetVal;
		 }

		 public virtual unsafe void SetEnableSymbolAutosize(bool bEnableSymbolAutosize)
		 {
		 	object[] __Args = new object[] { bEnableSymbolAutosize };
		 	CallNative(Reference, "SetEnableSymbolAutosize", SetEnableSymbolAutosize6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 public virtual unsafe bool GetEnableSymbolAutosize()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetEnableSymbolAutosize", GetEnableSymbolAutosize7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// Width and height go in at indices 0 and 1, the order of SetPreferredSize8_Signature.
		 /// Both are read back after the call even though this is a setter.
		 /// </summary>
		 public virtual unsafe void SetPreferredSize(ref CQuantity qPreferredWidth, ref CQuantity qPreferredHeight)
		 {
		 	object[] __Args = new object[] { qPreferredWidth, qPreferredHeight };
		 	CallNative(Reference, "SetPreferredSize", SetPreferredSize8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 	qPreferredWidth = (CQuantity)__Args[0]; qPreferredHeight = (CQuantity)__Args[1];
		 }

		 /// <summary>
		 /// The caller's current width and height are sent in, and whatever sits at indices 0 and 1
		 /// afterwards overwrites both ref variables.
		 /// </summary>
		 public virtual unsafe void GetPreferredSize(ref CQuantity qPreferredWidth, ref CQuantity qPreferredHeight)
		 {
		 	object[] __Args = new object[] { qPreferredWidth, qPreferredHeight };
		 	CallNative(Reference, "GetPreferredSize", GetPreferredSize9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 	qPreferredWidth = (CQuantity)__Args[0]; qPreferredHeight = (CQuantity)__Args[1];
		 }

		 /// <summary>
		 /// Nothing is passed or returned. The only effect is whatever the native method does to
		 /// the object behind Reference.
		 /// </summary>
		 public virtual unsafe void UpdateScalingFactors()
		 {
		 	object[] __Args = new object[] { };
		 	CallNative(Reference, "UpdateScalingFactors", UpdateScalingFactors10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }
	}
}
