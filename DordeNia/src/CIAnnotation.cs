/*
 * Wraps a native CalteVik IAnnotation pointer and sends every public call through CallNative,
 * which comes from CWrapperHelper. Each call passes the stored pointer, the native method name, a
 * new list of native parameter type names, the reflected current method, the managed return type
 * with its native type text, and an object array holding the arguments in declared order. Four
 * accessors return smart-pointer wrappers for the base, context-group, display and hot-spot views.
 * The other methods set and read measurement-data usage, the data index, the distance mode and a
 * second coordinate system. Reference must hold an address, set by a constructor or
 * SetIFReference, before any of these calls.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
   //'/ interface wrapper              CalteVik::IAnnotation
   //'/ implementing CBaseObject                : IBaseObject
   //'/ implementing CContextGroup              : IContextGroup
   //'/ implementing CDisplayObject             : IDisplayObject
   //'/ implementing CHotSpotObject             : IHotSpotObject
   [ComVisibleAttribute(false)]
   public class CIAnnotation : CWrapperHelper, IAnnotation
   {
      /// <summary>
      /// Holds a bare native pointer to a CalteVik IAnnotation that the garbage collector does not
      /// track. Two wrappers given the same address share one native object.
      /// </summary>
      public unsafe CalteVik.IAnnotation* Reference;

      /// <summary>
      /// Reference stays null until SetIFReference supplies an address.
      /// </summary>
      public unsafe CIAnnotation () { try { Reference = (CalteVik.IAnnotation*)0; } catch { Dispose (true); throw; } }
      /// <summary>
      /// ToPointer does no type check, so the IntPtr must point at a CalteVik IAnnotation.
      /// IntPtr.Zero gives a null Reference.
      /// </summary>
      public unsafe CIAnnotation (System.IntPtr Arg) { try { Reference = (CalteVik.IAnnotation*)Arg.ToPointer (); } catch { Dispose (true); throw; } }
      /// <summary>
      /// The pointer is stored exactly as given, null included. If anything throws, the catch calls
      /// Dispose(true) before rethrowing, as the other two constructors also do.
      /// </summary>
      public unsafe CIAnnotation (CalteVik.IAnnotation* Arg) { try { Reference = Arg; } catch { Dispose (true); throw; } }
      /// <summary>
      /// Replaces the stored address without releasing or notifying the previous native object.
      /// </summary>
      public unsafe void SetIFReference (CalteVik.IAnnotation* Arg) { Reference = Arg; }

      /// <summary>
      /// Each _Signature method returns a new list of native parameter type names, in declaration
      /// order. An empty list means no parameters. Because every call builds its own list, changing
      /// one result never affects a later call.
      /// </summary>
      private System.Collections.Generic.List<string> BaseObject0_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> ContextGroup1_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> DisplayObject2_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      /// <summary>
      /// Signatures 0 to 3 are all empty, matching the four parameterless accessors below. Those
      /// accessors differ only in the name and smart-pointer type they pass to CallNative.
      /// </summary>
      private System.Collections.Generic.List<string> HotSpotObject3_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUsedMeasData4_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The usage enumeration comes first and the narrow char* string second.
         Signature.Add ("CalteVik::IAnnotation::AnnotationMeasDataUsage");
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> RemoveUsedMeasData5_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Records no parameters, although SetUsedMeasData4 and GetUsedMeasData6 both take the
         // usage enumeration.
         return Signature;
      }

      /// <summary>
      /// The getter records only the usage value. The id comes back through the char* return text
      /// that GetUsedMeasData gives to CallNative.
      /// </summary>
      private System.Collections.Generic.List<string> GetUsedMeasData6_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::IAnnotation::AnnotationMeasDataUsage");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUsedMeasDataList7_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The vector of char const* is a parameter of this getter, so the caller passes the
         // vector in.
         Signature.Add ("std::vector<char const *,std::allocator<char const *> >");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetMeasDataIndex8_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The unsigned int ranges from 0 to 4294967295 on Windows, while the int is signed. Only
         // the second can carry a negative value such as -1. The getter keeps just the first.
         Signature.Add ("unsigned int");
         Signature.Add ("int");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetMeasDataIndex9_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("unsigned int");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetDataDistanceMode10_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::IAnnotation::AnnotationDataDistanceMode");
         return Signature;
      }

      /// <summary>
      /// Empty, so the distance mode is not passed in but returned, under the fully qualified
      /// enumeration name used in GetDataDistanceMode.
      /// </summary>
      private System.Collections.Generic.List<string> GetDataDistanceMode11_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetSecondCoordinateSystem12_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // A narrow char* string.
         Signature.Add ("char*");
         return Signature;
      }

      /// <summary>
      /// Empty getter. The coordinate system id comes back as the char* return.
      /// </summary>
      private System.Collections.Generic.List<string> GetSecondCoordinateSystem13_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
      {
         object[] __Args = new object[] { };
         // An empty argument array and empty signature go in, with the CSmartPtr template
         // instantiation as the native return text. ContextGroup, DisplayObject and HotSpotObject
         // repeat this with their own names and types.
         object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
         return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
      }

      public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
         return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
      }

      public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
         return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
      }

      public virtual unsafe CSmartPtr_CHotSpotObject_IHotSpotObject HotSpotObject()
      {
         object[] __Args = new object[] { };
         // CSmartPtr_CHotSpotObject_IHotSpotObject is a class, so a null from CallNative passes
         // through this cast as null instead of throwing.
         object __RetVal = CallNative(Reference, "HotSpotObject", HotSpotObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotObject_IHotSpotObject), "CalteVik::CSmartPtr<CalteVik::CHotSpotObject,CalteVik::IHotSpotObject>", __Args);
         return (CSmartPtr_CHotSpotObject_IHotSpotObject)__RetVal;
      }

      public virtual unsafe bool SetUsedMeasData(AnnotationMeasDataUsage eMeasDataUsage, string pMeasDataId)
      {
         // Element 0 is the usage value and element 1 is the id, the same order as
         // SetUsedMeasData4_Signature. Swapping them would pair each value with the wrong native
         // type name.
         object[] __Args = new object[] { eMeasDataUsage, pMeasDataId };
         object __RetVal = CallNative(Reference, "SetUsedMeasData", SetUsedMeasData4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         // Unboxing to bool needs a boxed bool. A null or any other boxed type throws here.
         return (bool)__RetVal;
      }

      public virtual unsafe void RemoveUsedMeasData()
      {
         object[] __Args = new object[] { };
         // typeof(void) and the "void" text tell CallNative nothing is expected back, and its
         // result is discarded.
         CallNative(Reference, "RemoveUsedMeasData", RemoveUsedMeasData5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe string GetUsedMeasData(AnnotationMeasDataUsage eMeasDataUsage)
      {
         object[] __Args = new object[] { eMeasDataUsage };
         object __RetVal = CallNative(Reference, "GetUsedMeasData", GetUsedMeasData6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         // A null result stays null through the string cast.
         return (string)__RetVal;
      }

      public virtual unsafe void GetUsedMeasDataList(ref System.Collections.Generic.List<string> measDataVector)
      {
         // The caller's list is element 0. CallNative receives the reference, so it can fill that
         // list in place or replace the element.
         object[] __Args = new object[] { measDataVector };
         CallNative(Reference, "GetUsedMeasDataList", GetUsedMeasDataList7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Element 0 is read back into the ref argument. If CallNative stored a different list
         // there, the caller's variable now points at it. Otherwise the caller gets back the same
         // list object.
         measDataVector = (System.Collections.Generic.List<string>)__Args[0];
      }

      public virtual unsafe void SetMeasDataIndex(uint uObjectIndex, int iDataIndex)
      {
         // uObjectIndex is boxed as uint and iDataIndex as int. This matches the "unsigned int",
         // "int" order of SetMeasDataIndex8_Signature.
         object[] __Args = new object[] { uObjectIndex, iDataIndex };
         CallNative(Reference, "SetMeasDataIndex", SetMeasDataIndex8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe int GetMeasDataIndex(uint uObjectIndex)
      {
         object[] __Args = new object[] { uObjectIndex };
         object __RetVal = CallNative(Reference, "GetMeasDataIndex", GetMeasDataIndex9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         // The native return text is "int" and the managed type is int. A result boxed as uint
         // would make this unbox throw InvalidCastException.
         return (int)__RetVal;
      }

      public virtual unsafe void SetDataDistanceMode(AnnotationDataDistanceMode eDataDistanceMode)
      {
         object[] __Args = new object[] { eDataDistanceMode };
         CallNative(Reference, "SetDataDistanceMode", SetDataDistanceMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe AnnotationDataDistanceMode GetDataDistanceMode()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetDataDistanceMode", GetDataDistanceMode11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AnnotationDataDistanceMode), "CalteVik::IAnnotation::AnnotationDataDistanceMode", __Args);
         // The cast expects CallNative to return a boxed AnnotationDataDistanceMode.
         return (AnnotationDataDistanceMode)__RetVal;
      }

      public virtual unsafe bool SetSecondCoordinateSystem(string pCoordId)
      {
         object[] __Args = new object[] { pCoordId };
         // The id is the only element. The bool result is unboxed in the same way as in
         // SetUsedMeasData.
         object __RetVal = CallNative(Reference, "SetSecondCoordinateSystem", SetSecondCoordinateSystem12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetSecondCoordinateSystem()
      {
         object[] __Args = new object[] { };
         // Same string-returning pattern as GetUsedMeasData, with no arguments.
         object __RetVal = CallNative(Reference, "GetSecondCoordinateSystem", GetSecondCoordinateSystem13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }
   } // CIAnnotation
}
