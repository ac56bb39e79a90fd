/*
 * Forwards calls from managed code to a native facade annotation object through the raw Reference
 * pointer. Each public method packs its arguments into an object array. It hands CallNative the
 * pointer, the native method name, the private signature list with the matching number suffix, its
 * own MethodInfo and the managed and native return types, then casts the boxed result. Methods
 * with ref parameters read the array back after the call, so values that CallNative places there
 * reach the caller. Results of object type come back as wrapper classes: CIFacData, or the
 * annotation and hot-spot smart-pointer wrappers, whose op_MemberSelection exposes the wrapped
 * interface.
 */
using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Wraps a native facade annotation through a raw pointer, with one signature list per native
/// method, numbered from 0.
/// </summary>
public class CIFacAnnotation : CWrapperHelper, IFacAnnotation{
   		/// <summary>
   		/// Target of every forwarding call below. The field is public, so code outside can read or
   		/// replace it directly as well as through SetIFReference.
   		/// </summary>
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
		/// <summary>
		/// Wraps an address given as IntPtr, under the same try/finally guard as the parameterless
		/// constructor.
		/// </summary>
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
		/// <summary>
		/// Stores the typed pointer as given. Only the pointer value is kept.
		/// </summary>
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
		 /// <summary>
		 /// Each signature list is built anew on every call. Its entries must stay in the same
		 /// order in which the matching public method fills __Args.
		 /// </summary>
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

		 /// <summary>
		 /// Takes no arguments. The result is cast to the base-object smart-pointer wrapper named
		 /// in typeof.
		 /// </summary>
		 public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
		 	return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		 }

		 public virtual unsafe IFacData Data()
		 {
		 	object[] __Args = new object[] { };
		 	// The concrete wrapper CIFacData is named as the managed return type, while the method
		 	// hands the result back typed as the IFacData interface.
		 	object __RetVal = CallNative(Reference, "Data", Data1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacData), "CalteVik::IFacData*", __Args);
		 	return (IFacData)__RetVal;
		 }

		 /// <summary>
		 /// The enum value is boxed as the single argument. Its native type is the
		 /// FacAnnotationType entry in SetAnnotationType2_Signature.
		 /// </summary>
		 public virtual unsafe void SetAnnotationType(FacAnnotationType eFacAnnotationType)
		 {
		 	object[] __Args = new object[] { eFacAnnotationType };
		 	CallNative(Reference, "SetAnnotationType", SetAnnotationType2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 public virtual unsafe FacAnnotationType GetAnnotationType()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetAnnotationType", GetAnnotationType3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacAnnotationType), "CalteVik::IFacadeTypes::FacAnnotationType", __Args);
		 	// Unboxing to the enum throws if the result is null or a box of a different type. The
		 	// same holds for every enum getter below.
		 	return (FacAnnotationType)__RetVal;
		 }

		 /// <summary>
		 /// Unlike SetVisible, this setter returns the native bool result, so the caller can check
		 /// it.
		 /// </summary>
		 public virtual unsafe bool SetChartId(string pId)
		 {
		 	object[] __Args = new object[] { pId };
		 	object __RetVal = CallNative(Reference, "SetChartId", SetChartId4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// The cast to string lets null through, so a null native result reaches the caller as
		 /// null.
		 /// </summary>
		 public virtual unsafe string GetChartId()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetChartId", GetChartId5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		 	return (string)__RetVal;
		 }

		 /// <summary>
		 /// The flag goes in boxed, and no result comes back.
		 /// </summary>
		 public virtual unsafe void SetVisible(bool bVisible)
		 {
		 	object[] __Args = new object[] { bVisible };
		 	CallNative(Reference, "SetVisible", SetVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 public virtual unsafe bool GetVisible()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetVisible", GetVisible7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// GetVisible and IsVisible call two separate native methods with the same empty
		 /// signature. Each result is unboxed to bool.
		 /// </summary>
		 public virtual unsafe bool IsVisible()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "IsVisible", IsVisible8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// The drag mode goes in boxed, and nothing is returned.
		 /// </summary>
		 public virtual unsafe void SetAnnotationDragMode(FacDragMode eFacDragMode)
		 {
		 	object[] __Args = new object[] { eFacDragMode };
		 	CallNative(Reference, "SetAnnotationDragMode", SetAnnotationDragMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 /// <summary>
		 /// The native FacDragMode comes back boxed and is cast to the managed enum.
		 /// </summary>
		 public virtual unsafe FacDragMode GetAnnotationDragMode()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetAnnotationDragMode", GetAnnotationDragMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacDragMode), "CalteVik::IFacadeTypes::FacDragMode", __Args);
		 	return (FacDragMode)__RetVal;
		 }

		 /// <summary>
		 /// uObjectIndex comes first and pId second, the order SetReferencedObjectId11_Signature
		 /// lists them. The native bool is returned.
		 /// </summary>
		 public virtual unsafe bool SetReferencedObjectId(uint uObjectIndex, string pId)
		 {
		 	object[] __Args = new object[] { uObjectIndex, pId };
		 	object __RetVal = CallNative(Reference, "SetReferencedObjectId", SetReferencedObjectId11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// Uses the same unsigned index as the setter. The id comes back as char* converted to
		 /// string, and a null result stays null.
		 /// </summary>
		 public virtual unsafe string GetReferencedObjectId(uint uObjectIndex)
		 {
		 	object[] __Args = new object[] { uObjectIndex };
		 	object __RetVal = CallNative(Reference, "GetReferencedObjectId", GetReferencedObjectId12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		 	return (string)__RetVal;
		 }

		 /// <summary>
		 /// Pairs the unsigned object index with a signed int index, in that order, and returns the
		 /// native bool.
		 /// </summary>
		 public virtual unsafe bool SetReferencedObjectIndex(uint uObjectIndex, int iIndex)
		 {
		 	object[] __Args = new object[] { uObjectIndex, iIndex };
		 	object __RetVal = CallNative(Reference, "SetReferencedObjectIndex", SetReferencedObjectIndex13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// The int result is unboxed, and a null or non-int result throws on the cast.
		 /// </summary>
		 public virtual unsafe int GetReferencedObjectIndex(uint uObjectIndex)
		 {
		 	object[] __Args = new object[] { uObjectIndex };
		 	object __RetVal = CallNative(Reference, "GetReferencedObjectIndex", GetReferencedObjectIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
		 	return (int)__RetVal;
		 }

		 /// <summary>
		 /// Sends a single coordinate type and returns the native bool.
		 /// </summary>
		 public virtual unsafe bool SetAxisTypes(FacCoordinateType eCoordinateType)
		 {
		 	object[] __Args = new object[] { eCoordinateType };
		 	object __RetVal = CallNative(Reference, "SetAxisTypes", SetAxisTypes15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// Takes no arguments. The coordinate type comes back as the return value rather than
		 /// through the array.
		 /// </summary>
		 public virtual unsafe FacCoordinateType GetAxisTypes()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetAxisTypes", GetAxisTypes16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacCoordinateType), "CalteVik::IFacadeTypes::FacCoordinateType", __Args);
		 	return (FacCoordinateType)__RetVal;
		 }

		 /// <summary>
		 /// Both scale types go in as values. Unlike GetScaleTypes, nothing is read back.
		 /// </summary>
		 public virtual unsafe bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1)
		 {
		 	object[] __Args = new object[] { eFacScaleType0, eFacScaleType1 };
		 	object __RetVal = CallNative(Reference, "SetScaleTypes", SetScaleTypes17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// The method returns void, so the two scale types come back only through the array. The
		 /// caller's values are boxed at indices 0 and 1, and whatever sits there after the call is
		 /// cast back and assigned.
		 /// </summary>
		 public virtual unsafe void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1)
		 {
		 	object[] __Args = new object[] { eFacScaleType0, eFacScaleType1 };
		 	CallNative(Reference, "GetScaleTypes", GetScaleTypes18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 	eFacScaleType0 = (FacScaleType)__Args[0]; eFacScaleType1 = (FacScaleType)__Args[1];
		 }

		 /// <summary>
		 /// The result is the annotation smart-pointer wrapper. The IAnnotation itself is reached
		 /// through that wrapper's op_MemberSelection.
		 /// </summary>
		 public virtual unsafe CSmartPtr_CAnnotation_IAnnotation GetSPAnnotation()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetSPAnnotation", GetSPAnnotation19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAnnotation_IAnnotation), "CalteVik::CSmartPtr<CalteVik::CAnnotation,CalteVik::IAnnotation>", __Args);
		 	return (CSmartPtr_CAnnotation_IAnnotation)__RetVal;
		 }

		 /// <summary>
		 /// Works like GetSPAnnotation, but returns the hot-spot smart-pointer wrapper, whose
		 /// op_MemberSelection yields an IHotSpotAnnotation.
		 /// </summary>
		 public virtual unsafe CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation GetSPHotSpotAnnotation()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetSPHotSpotAnnotation", GetSPHotSpotAnnotation20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation), "CalteVik::CSmartPtr<CalteVik::CHotSpotAnnotation,CalteVik::IHotSpotAnnotation>", __Args);
		 	return (CSmartPtr_CHotSpotAnnotation_IHotSpotAnnotation)__RetVal;
		 }

		 /// <summary>
		 /// wsText is taken by ref and reassigned from index 0 after the call, so this setter can
		 /// also change the caller's variable.
		 /// </summary>
		 public virtual unsafe void SetText(ref string wsText)
		 {
		 	object[] __Args = new object[] { wsText };
		 	CallNative(Reference, "SetText", SetText21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 	wsText = (string)__Args[0];
		 }

		 /// <summary>
		 /// The incoming text fills index 0 as the wide-string argument. After the call, index 0 is
		 /// copied back to wsText before the bool result is returned.
		 /// </summary>
		 public virtual unsafe bool GetText(ref string wsText)
		 {
		 	object[] __Args = new object[] { wsText };
		 	object __RetVal = CallNative(Reference, "GetText", GetText22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	wsText = (string)__Args[0];
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// Horizontal comes first and vertical second, as in the signature. Nothing is read back.
		 /// </summary>
		 public virtual unsafe void SetTextAlignmentPosition(FacTextHorizontalAlignment eTextHorizontalAlignment, FacTextVerticalAlignment eTextVerticalAlignment)
		 {
		 	object[] __Args = new object[] { eTextHorizontalAlignment, eTextVerticalAlignment };
		 	CallNative(Reference, "SetTextAlignmentPosition", SetTextAlignmentPosition23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 /// <summary>
		 /// Both alignments are read back from indices 0 and 1 and assigned before the bool is
		 /// unboxed. The ref values are therefore updated even when the result is false.
		 /// </summary>
		 public virtual unsafe bool GetTextAlignmentPosition(ref FacTextHorizontalAlignment eTextHorizontalAlignment, ref FacTextVerticalAlignment eTextVerticalAlignment)
		 {
		 	object[] __Args = new object[] { eTextHorizontalAlignment, eTextVerticalAlignment };
		 	object __RetVal = CallNative(Reference, "GetTextAlignmentPosition", GetTextAlignmentPosition24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	eTextHorizontalAlignment = (FacTextHorizontalAlignment)__Args[0]; eTextVerticalAlignment = (FacTextVerticalAlignment)__Args[1];
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// The single alignment value goes in boxed, and nothing is returned.
		 /// </summary>
		 public virtual unsafe void SetTextAlignment(FacTextAlignment eTextAlignment)
		 {
		 	object[] __Args = new object[] { eTextAlignment };
		 	CallNative(Reference, "SetTextAlignment", SetTextAlignment25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 /// <summary>
		 /// Takes no arguments. The alignment comes back as the return value and is unboxed to
		 /// FacTextAlignment.
		 /// </summary>
		 public virtual unsafe FacTextAlignment GetTextAlignment()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetTextAlignment", GetTextAlignment26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacTextAlignment), "CalteVik::IFacadeTypes::FacTextAlignment", __Args);
		 	return (FacTextAlignment)__RetVal;
		 }

		 /// <summary>
		 /// The orientation is boxed as the only argument, with the native type
		 /// FacBarTextOrientation.
		 /// </summary>
		 public virtual unsafe void SetTextOrientation(FacBarTextOrientation eTextOrientation)
		 {
		 	object[] __Args = new object[] { eTextOrientation };
		 	CallNative(Reference, "SetTextOrientation", SetTextOrientation27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 /// <summary>
		 /// The native FacBarTextOrientation result is cast to the managed enum of the same name.
		 /// </summary>
		 public virtual unsafe FacBarTextOrientation GetTextOrientation()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetTextOrientation", GetTextOrientation28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacBarTextOrientation), "CalteVik::IFacadeTypes::FacBarTextOrientation", __Args);
		 	return (FacBarTextOrientation)__RetVal;
		 }

		 /// <summary>
		 /// Only Offset is read back, from index 1. iIndex is a value parameter at index 0 and is
		 /// never reassigned.
		 /// </summary>
		 public virtual unsafe void SetOffset(int iIndex, ref CQuantity Offset)
		 {
		 	object[] __Args = new object[] { iIndex, Offset };
		 	CallNative(Reference, "SetOffset", SetOffset29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 	Offset = (CQuantity)__Args[1];
		 }

		 /// <summary>
		 /// The index is the only argument. The CQuantity arrives as the return value, described by
		 /// typeof(CQuantity) and its native spelling, and not through the array.
		 /// </summary>
		 public virtual unsafe CQuantity GetOffset(int iIndex)
		 {
		 	object[] __Args = new object[] { iIndex };
		 	object __RetVal = CallNative(Reference, "GetOffset", GetOffset30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
		 	return (CQuantity)__RetVal;
		 }

		 /// <summary>
		 /// The order is left, right, top, bottom. The four FacOutsideBehaviour entries in the
		 /// signature are identical, so only their position tells them apart.
		 /// </summary>
		 public virtual unsafe void SetOutsideBehaviour(FacOutsideBehaviour eOutsideBehaviourLeft, FacOutsideBehaviour eOutsideBehaviourRight, FacOutsideBehaviour eOutsideBehaviourTop, FacOutsideBehaviour eOutsideBehaviourBottom)
		 {
		 	object[] __Args = new object[] { eOutsideBehaviourLeft, eOutsideBehaviourRight, eOutsideBehaviourTop, eOutsideBehaviourBottom };
		 	CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 /// <summary>
		 /// All four sides are copied back from indices 0 to 3, in left, right, top, bottom order,
		 /// before the bool result is unboxed.
		 /// </summary>
		 public virtual unsafe bool GetOutsideBehaviour(ref FacOutsideBehaviour eOutsideBehaviourLeft, ref FacOutsideBehaviour eOutsideBehaviourRight, ref FacOutsideBehaviour eOutsideBehaviourTop, ref FacOutsideBehaviour eOutsideBehaviourBottom)
		 {
		 	object[] __Args = new object[] { eOutsideBehaviourLeft, eOutsideBehaviourRight, eOutsideBehaviourTop, eOutsideBehaviourBottom };
		 	object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	eOutsideBehaviourLeft = (FacOutsideBehaviour)__Args[0]; eOutsideBehaviourRight = (FacOutsideBehaviour)__Args[1]; eOutsideBehaviourTop = (FacOutsideBehaviour)__Args[2]; eOutsideBehaviourBottom = (FacOutsideBehaviour)__Args[3];
		 	return (bool)__RetVal;
		 }

		 /// <summary>
		 /// The flag is boxed as the single argument, and nothing is returned.
		 /// </summary>
		 public virtual unsafe void SetAdditionalLinesVisible(bool bAdditionalLinesVisible)
		 {
		 	object[] __Args = new object[] { bAdditionalLinesVisible };
		 	CallNative(Reference, "SetAdditionalLinesVisible", SetAdditionalLinesVisible33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }

		 /// <summary>
		 /// Takes no arguments. The bool result is unboxed, and the cast throws on a null or
		 /// non-bool result.
		 /// </summary>
		 public virtual unsafe bool GetAdditionalLinesVisible()
		 {
		 	object[] __Args = new object[] { };
		 	object __RetVal = CallNative(Reference, "GetAdditionalLinesVisible", GetAdditionalLinesVisible34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		 	return (bool)__RetVal;
		 }
	}
}
