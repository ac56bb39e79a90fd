/*
 * Exposes a native color palette to managed code by forwarding every operation through CallNative,
 * inherited from CWrapperHelper, using the pointer held in Reference. Each public method packs its
 * arguments into an object array. It passes that array along with the native operation name, the
 * list of native parameter type strings from a matching private _Signature method, its own
 * reflection info, and the managed and native return types. After the call, ref arguments are read
 * back from their slots in the same array, so slot order must follow parameter order. Every
 * forwarding method passes Reference as it stands, so a constructor or SetIFReference has to set
 * it first.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
   /// <summary>
   /// Wraps a native IColorPalette interface pointer. The constructors store the pointer as given,
   /// with no CopyObject call, so the native palette must outlive this wrapper.
   /// </summary>
   public class CIColorPalette : CWrapperHelper,IColorPalette
   {
      /// <summary>
      /// Read fresh on every forwarding call, so assigning it through SetIFReference sends all
      /// later calls to the new native palette without building a new wrapper.
      /// </summary>
      public unsafe CalteVik.IColorPalette* Reference;

      /// <summary>
      /// Reference stays null until SetIFReference supplies a pointer.
      /// </summary>
      public unsafe CIColorPalette()
      {
         // If the assignment throws, Dispose(true) runs on the partly built object and the bare
         // throw rethrows the same exception with its original stack trace. The other two
         // constructors use the same guard.
         try
         {
            Reference=null;
         }
         catch
         {
            this.Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Accepts the native address as an IntPtr. The value is not checked, so any address,
      /// including zero, is stored as it is.
      /// </summary>
      public unsafe CIColorPalette(IntPtr Arg)
      {
         try
         {
            // The IntPtr is cast directly. A zero IntPtr gives a null Reference.
            Reference=(CalteVik.IColorPalette*)Arg.ToPointer();
         }
         catch
         {
            this.Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Typed-pointer form. Arg is stored unchanged, so passing null gives the same state as the
      /// default constructor.
      /// </summary>
      public unsafe CIColorPalette(CalteVik.IColorPalette* Arg)
      {
         try
         {
            Reference=Arg;
         }
         catch
         {
            this.Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Only overwrites the pointer. The one it replaces is not released here.
      /// </summary>
      public unsafe void SetIFReference(CalteVik.IColorPalette* Arg)
      {
         this.Reference=Arg;
      }
      /// <summary>
      /// Empty because the native BaseObject operation takes no parameters. Every _Signature method
      /// builds a new list on each call, so changing a returned list never affects later calls.
      /// </summary>
      private List<String> BaseObject0_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// One vector-of-unsigned-int parameter that carries the index list into the native setter.
      /// </summary>
      private List<String> SetColorIndices1_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
         return method;
      }

      /// <summary>
      /// The getter lists the same vector type as the setter, because GetColorIndices hands its
      /// list in as a parameter and reads the filled list back from the argument slot instead of a
      /// return value.
      /// </summary>
      private List<String> GetColorIndices2_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
         return method;
      }

      /// <summary>
      /// SetColors3 takes a vector of CColor and SetColors4 a vector of unsigned int. The suffix
      /// keeps the two overloads apart, as it does for GetColors5/6, SetInvalidColor17/18 and
      /// GetInvalidColor19/20.
      /// </summary>
      private List<String> SetColors3_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<CalteVik::CColor,std::allocator<CalteVik::CColor> >");
         return method;
      }

      /// <summary>
      /// Used by SetColors(List&lt;uint&gt;). The WColor overload uses SetColors3 instead, so
      /// swapping these two calls would describe the wrong element type to CallNative.
      /// </summary>
      private List<String> SetColors4_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
         return method;
      }

      /// <summary>
      /// Selected by GetColors(List&lt;WColor&gt;). On this path the managed element type WColor is
      /// paired with the native element type CColor.
      /// </summary>
      private List<String> GetColors5_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<CalteVik::CColor,std::allocator<CalteVik::CColor> >");
         return method;
      }

      /// <summary>
      /// Selected by GetColors(List&lt;uint&gt;). The colors travel as plain unsigned ints instead
      /// of CColor values.
      /// </summary>
      private List<String> GetColors6_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
         return method;
      }

      /// <summary>
      /// Vector of double holding the physical values that SetPhysicalValues sends.
      /// GetPhysicalValues8 lists the identical type.
      /// </summary>
      private List<String> SetPhysicalValues7_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<double,std::allocator<double> >");
         return method;
      }

      /// <summary>
      /// Getters list parameters too when the native operation declares them, as this vector of
      /// double shows.
      /// </summary>
      private List<String> GetPhysicalValues8_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<double,std::allocator<double> >");
         return method;
      }

      /// <summary>
      /// One enum parameter. The managed DordeNia.IntervalPositionOfValues value is labelled with
      /// the native IColorPalette::IntervalPositionOfValues type name.
      /// </summary>
      private List<String> SetIntervalPositionOfValues9_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::IColorPalette::IntervalPositionOfValues");
         return method;
      }

      /// <summary>
      /// No parameters. The enum comes back as the return value, whose native type string is given
      /// in GetIntervalPositionOfValues itself rather than here.
      /// </summary>
      private List<String> GetIntervalPositionOfValues10_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// Two doubles, in native order. GetPhysicalBoundaryValues12 lists the same pair.
      /// </summary>
      private List<String> SetPhysicalBoundaryValues11_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         return method;
      }

      private List<String> GetPhysicalBoundaryValues12_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         return method;
      }

      /// <summary>
      /// The managed DordeNia.PhysicalScaleType argument is labelled with the enum type nested in
      /// native IColorPalette.
      /// </summary>
      private List<String> SetPhysicalScaleType13_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::IColorPalette::PhysicalScaleType");
         return method;
      }

      /// <summary>
      /// Empty like the other plain getters. The return type travels separately as a string
      /// argument to CallNative.
      /// </summary>
      private List<String> GetPhysicalScaleType14_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// One enum parameter naming the native IColorPalette::OutOfPhysicalRangeBehavior type.
      /// </summary>
      private List<String> SetOutOfPhysicalRangeBehavior15_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::IColorPalette::OutOfPhysicalRangeBehavior");
         return method;
      }

      private List<String> GetOutOfPhysicalRangeBehavior16_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// Used by SetInvalidColor(ref CColor). The value is passed as a single CColor.
      /// </summary>
      private List<String> SetInvalidColor17_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CColor");
         return method;
      }

      /// <summary>
      /// Used by SetInvalidColor(uint), which sends the color as one unsigned int.
      /// </summary>
      private List<String> SetInvalidColor18_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         return method;
      }

      /// <summary>
      /// GetInvalidColor19 takes the color as a CColor parameter and returns void, while
      /// GetInvalidColor20 takes nothing and returns unsigned int. The two GetInvalidColor wrappers
      /// pick between them.
      /// </summary>
      private List<String> GetInvalidColor19_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CColor");
         return method;
      }

      private List<String> GetInvalidColor20_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// A signed int, unlike the unsigned int index parameters elsewhere in this class.
      /// </summary>
      private List<String> SetInterpolationGranularity21_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      private List<String> GetInterpolationGranularity22_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// One enum parameter naming the native IColorPalette::InterpolationColorSpace type.
      /// </summary>
      private List<String> SetInterpolationColorSpace23_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::IColorPalette::InterpolationColorSpace");
         return method;
      }

      private List<String> GetInterpolationColorSpace24_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// The single unsigned int is the palette index whose color GetColorAsInt requests.
      /// </summary>
      private List<String> GetColorAsInt25_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         return method;
      }

      /// <summary>
      /// An unsigned int followed by four unsigned chars. GetColor27 shares the name but takes only
      /// the unsigned int, so the suffix tells them apart.
      /// </summary>
      private List<String> GetColor26_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         method.Add("unsigned char");
         method.Add("unsigned char");
         method.Add("unsigned char");
         method.Add("unsigned char");
         return method;
      }

      /// <summary>
      /// Index only. The color comes back as the CColor return value, in contrast to GetColor26,
      /// which returns it through four byte parameters.
      /// </summary>
      private List<String> GetColor27_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         return method;
      }

      /// <summary>
      /// The unsigned int is the palette index passed by GetPhysicalValue.
      /// </summary>
      private List<String> GetPhysicalValue28_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         return method;
      }

      /// <summary>
      /// The double is the physical value that GetColorIndexFromPhysValue maps to an index.
      /// </summary>
      private List<String> GetColorIndexFromPhysValue29_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         return method;
      }

      /// <summary>
      /// The same single-double shape as GetColorIndexFromPhysValue29, but for the operation that
      /// returns a color as unsigned int.
      /// </summary>
      private List<String> GetColorAsIntFromPhysValue30_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         return method;
      }

      /// <summary>
      /// The two doubles are the slope and offset slots that GetPhysicalLinearCoefficients reads
      /// back after the call.
      /// </summary>
      private List<String> GetPhysicalLinearCoefficients31_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         return method;
      }

      /// <summary>
      /// Same two-double layout as GetPhysicalLinearCoefficients31, but for the separate Forced
      /// operation name.
      /// </summary>
      private List<String> GetPhysicalLinearCoefficientsForced32_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         return method;
      }

      /// <summary>
      /// Two doubles followed by two unsigned ints. Keep this order, since it follows the native
      /// declaration.
      /// </summary>
      private List<String> GetEffectivePhysicalBoundaryValues33_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         method.Add("unsigned int");
         method.Add("unsigned int");
         return method;
      }

      /// <summary>
      /// The first parameter is an enum from ICoreTypes, not from IColorPalette. It is followed by
      /// a vector of double and two doubles.
      /// </summary>
      private List<String> GetConvertedPhysicalColorPalette34_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::ICoreTypes::ScaleType");
         method.Add("std::vector<double,std::allocator<double> >");
         method.Add("double");
         method.Add("double");
         return method;
      }

      /// <summary>
      /// No parameters. The bool result is named only in GetSemiTransparency.
      /// </summary>
      private List<String> GetSemiTransparency35_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> GetTransparency36_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// An empty list, like the transparency getters above.
      /// </summary>
      private List<String> GetColorPaletteChangeCounter37_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// CallNative's result is cast to CSmartPtr_CBaseObject_IBaseObject. The native return type
      /// string names the matching CSmartPtr template instance, and the argument array is empty.
      /// </summary>
      public virtual unsafe global::DordeNia.CSmartPtr_CBaseObject_IBaseObject BaseObject()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
         return (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__RetVal;
      }

      /// <summary>
      /// The list sits in slot 0 and is copied back into colorIndices after the call, so the
      /// caller's variable reflects whatever object ends up in that slot. The bool is CallNative's
      /// return value unboxed.
      /// </summary>
      public virtual unsafe bool SetColorIndices(ref global::System.Collections.Generic.List<uint> colorIndices)
      {
         object[] __Args = new object[] { colorIndices };
         object __RetVal = CallNative(Reference, "SetColorIndices", SetColorIndices1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         colorIndices = (global::System.Collections.Generic.List<uint>)__Args[0];
         return (bool)__RetVal;
      }

      /// <summary>
      /// The native return is void, so the result reaches the caller only through slot 0 of __Args,
      /// which is cast back to List&lt;uint&gt;.
      /// </summary>
      public virtual unsafe void GetColorIndices(ref global::System.Collections.Generic.List<uint> colorIndices)
      {
         object[] __Args = new object[] { colorIndices };
         CallNative(Reference, "GetColorIndices", GetColorIndices2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         colorIndices = (global::System.Collections.Generic.List<uint>)__Args[0];
      }

      /// <summary>
      /// C# overload resolution picks this method for a List&lt;uint&gt;, and it sends the
      /// SetColors4 signature, which is the unsigned int vector.
      /// </summary>
      public virtual unsafe bool SetColors(ref global::System.Collections.Generic.List<uint> colors)
      {
         object[] __Args = new object[] { colors };
         object __RetVal = CallNative(Reference, "SetColors", SetColors4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         colors = (global::System.Collections.Generic.List<uint>)__Args[0];
         return (bool)__RetVal;
      }

      /// <summary>
      /// The List&lt;WColor&gt; overload. It pairs with SetColors3, the CColor vector, under the
      /// same native name SetColors.
      /// </summary>
      public virtual unsafe bool SetColors(ref global::System.Collections.Generic.List<global::DordeNia.WColor> colors)
      {
         object[] __Args = new object[] { colors };
         object __RetVal = CallNative(Reference, "SetColors", SetColors3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         colors = (global::System.Collections.Generic.List<global::DordeNia.WColor>)__Args[0];
         return (bool)__RetVal;
      }

      /// <summary>
      /// Fills colors through slot 0 using the unsigned int vector signature, GetColors6.
      /// </summary>
      public virtual unsafe void GetColors(ref global::System.Collections.Generic.List<uint> colors)
      {
         object[] __Args = new object[] { colors };
         CallNative(Reference, "GetColors", GetColors6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         colors = (global::System.Collections.Generic.List<uint>)__Args[0];
      }

      /// <summary>
      /// Fills a List&lt;WColor&gt; through slot 0 using GetColors5, the CColor vector signature.
      /// </summary>
      public virtual unsafe void GetColors(ref global::System.Collections.Generic.List<global::DordeNia.WColor> colors)
      {
         object[] __Args = new object[] { colors };
         CallNative(Reference, "GetColors", GetColors5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         colors = (global::System.Collections.Generic.List<global::DordeNia.WColor>)__Args[0];
      }

      /// <summary>
      /// The bool result and the possibly replaced list both come back. The list is reassigned from
      /// slot 0 before returning.
      /// </summary>
      public virtual unsafe bool SetPhysicalValues(ref global::System.Collections.Generic.List<double> physValues)
      {
         object[] __Args = new object[] { physValues };
         object __RetVal = CallNative(Reference, "SetPhysicalValues", SetPhysicalValues7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         physValues = (global::System.Collections.Generic.List<double>)__Args[0];
         return (bool)__RetVal;
      }

      /// <summary>
      /// Void native return, so the physical values come back only through the list copied from
      /// slot 0.
      /// </summary>
      public virtual unsafe void GetPhysicalValues(ref global::System.Collections.Generic.List<double> physValues)
      {
         object[] __Args = new object[] { physValues };
         CallNative(Reference, "GetPhysicalValues", GetPhysicalValues8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         physValues = (global::System.Collections.Generic.List<double>)__Args[0];
      }

      /// <summary>
      /// Passed by value. The enum is boxed into slot 0 and nothing is read back.
      /// </summary>
      public virtual unsafe void SetIntervalPositionOfValues(global::DordeNia.IntervalPositionOfValues eIntervalPositionOfValues)
      {
         object[] __Args = new object[] { eIntervalPositionOfValues };
         CallNative(Reference, "SetIntervalPositionOfValues", SetIntervalPositionOfValues9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      /// <summary>
      /// Unboxes the return into DordeNia.IntervalPositionOfValues. Unboxing an enum succeeds only
      /// if the box holds that enum type or a value of its underlying type.
      /// </summary>
      public virtual unsafe global::DordeNia.IntervalPositionOfValues GetIntervalPositionOfValues()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetIntervalPositionOfValues", GetIntervalPositionOfValues10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.IntervalPositionOfValues), "CalteVik::IColorPalette::IntervalPositionOfValues", __Args);
         return (global::DordeNia.IntervalPositionOfValues)__RetVal;
      }

      /// <summary>
      /// Bounds are boxed in the order dMin then dMax, matching the two double entries in the
      /// signature. Nothing is read back.
      /// </summary>
      public virtual unsafe void SetPhysicalBoundaryValues(double dMin, double dMax)
      {
         object[] __Args = new object[] { dMin, dMax };
         CallNative(Reference, "SetPhysicalBoundaryValues", SetPhysicalBoundaryValues11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      /// <summary>
      /// Both refs go in with their current values and are always overwritten from slots 0 and 1
      /// afterwards, even if the native side left them unchanged.
      /// </summary>
      public virtual unsafe void GetPhysicalBoundaryValues(ref double dMin, ref double dMax)
      {
         object[] __Args = new object[] { dMin, dMax };
         CallNative(Reference, "GetPhysicalBoundaryValues", GetPhysicalBoundaryValues12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         dMin = (double)__Args[0]; dMax = (double)__Args[1];
      }

      public virtual unsafe void SetPhysicalScaleType(global::DordeNia.PhysicalScaleType ePhysScaleType)
      {
         object[] __Args = new object[] { ePhysScaleType };
         CallNative(Reference, "SetPhysicalScaleType", SetPhysicalScaleType13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe global::DordeNia.PhysicalScaleType GetPhysicalScaleType()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetPhysicalScaleType", GetPhysicalScaleType14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.PhysicalScaleType), "CalteVik::IColorPalette::PhysicalScaleType", __Args);
         return (global::DordeNia.PhysicalScaleType)__RetVal;
      }

      public virtual unsafe void SetOutOfPhysicalRangeBehavior(global::DordeNia.OutOfPhysicalRangeBehavior eOutOfRangeBehavior)
      {
         object[] __Args = new object[] { eOutOfRangeBehavior };
         CallNative(Reference, "SetOutOfPhysicalRangeBehavior", SetOutOfPhysicalRangeBehavior15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe global::DordeNia.OutOfPhysicalRangeBehavior GetOutOfPhysicalRangeBehavior()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetOutOfPhysicalRangeBehavior", GetOutOfPhysicalRangeBehavior16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.OutOfPhysicalRangeBehavior), "CalteVik::IColorPalette::OutOfPhysicalRangeBehavior", __Args);
         return (global::DordeNia.OutOfPhysicalRangeBehavior)__RetVal;
      }

      /// <summary>
      /// Passed by value, so the array slot is not read back. Only the bool result returns.
      /// </summary>
      public virtual unsafe bool SetInvalidColor(uint uInvalidColor)
      {
         object[] __Args = new object[] { uInvalidColor };
         object __RetVal = CallNative(Reference, "SetInvalidColor", SetInvalidColor18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      /// <summary>
      /// Uses signature 17, the CColor type. Slot 0 is copied back into the ref argument after the
      /// call.
      /// </summary>
      public virtual unsafe bool SetInvalidColor(ref global::DordeNia.CColor uInvalidColor)
      {
         object[] __Args = new object[] { uInvalidColor };
         object __RetVal = CallNative(Reference, "SetInvalidColor", SetInvalidColor17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         uInvalidColor = (global::DordeNia.CColor)__Args[0];
         return (bool)__RetVal;
      }

      /// <summary>
      /// Uses the parameterless signature 20 and returns the color as unsigned int from
      /// CallNative's return value.
      /// </summary>
      public virtual unsafe uint GetInvalidColor()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetInvalidColor", GetInvalidColor20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
         return (uint)__RetVal;
      }

      /// <summary>
      /// Uses signature 19 with a void return, so the color reaches the caller only through slot 0.
      /// </summary>
      public virtual unsafe void GetInvalidColor(ref global::DordeNia.CColor invalidColor)
      {
         object[] __Args = new object[] { invalidColor };
         CallNative(Reference, "GetInvalidColor", GetInvalidColor19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         invalidColor = (global::DordeNia.CColor)__Args[0];
      }

      /// <summary>
      /// The int is boxed as-is. No range check happens here, so negative values are forwarded
      /// unchanged.
      /// </summary>
      public virtual unsafe void SetInterpolationGranularity(int iInterpolGranularity)
      {
         object[] __Args = new object[] { iInterpolGranularity };
         CallNative(Reference, "SetInterpolationGranularity", SetInterpolationGranularity21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe int GetInterpolationGranularity()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetInterpolationGranularity", GetInterpolationGranularity22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         return (int)__RetVal;
      }

      public virtual unsafe void SetInterpolationColorSpace(global::DordeNia.InterpolationColorSpace eInterpolColorSpace)
      {
         object[] __Args = new object[] { eInterpolColorSpace };
         CallNative(Reference, "SetInterpolationColorSpace", SetInterpolationColorSpace23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe global::DordeNia.InterpolationColorSpace GetInterpolationColorSpace()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetInterpolationColorSpace", GetInterpolationColorSpace24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.InterpolationColorSpace), "CalteVik::IColorPalette::InterpolationColorSpace", __Args);
         return (global::DordeNia.InterpolationColorSpace)__RetVal;
      }

      /// <summary>
      /// The index is passed by value, and the unsigned int return is unboxed with an exact-type
      /// cast.
      /// </summary>
      public virtual unsafe uint GetColorAsInt(uint uIndex)
      {
         object[] __Args = new object[] { uIndex };
         object __RetVal = CallNative(Reference, "GetColorAsInt", GetColorAsInt25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
         return (uint)__RetVal;
      }

      /// <summary>
      /// Uses the single-parameter GetColor27 signature, so the color arrives as a CColor return
      /// value.
      /// </summary>
      public virtual unsafe global::DordeNia.CColor GetColor(uint uIndex)
      {
         object[] __Args = new object[] { uIndex };
         object __RetVal = CallNative(Reference, "GetColor", GetColor27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CColor), "CalteVik::CColor", __Args);
         return (global::DordeNia.CColor)__RetVal;
      }

      /// <summary>
      /// Slot 0 holds uIndex and is never read back. Slots 1 to 4 carry alpha, red, green and blue
      /// in that order, matching the four unsigned char entries of GetColor26. Reordering the array
      /// without the copy-back would swap color channels.
      /// </summary>
      public virtual unsafe void GetColor(uint uIndex, ref byte cAlpha, ref byte cRed, ref byte cGreen, ref byte cBlue)
      {
         object[] __Args = new object[] { uIndex, cAlpha, cRed, cGreen, cBlue };
         CallNative(Reference, "GetColor", GetColor26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         cAlpha = (byte)__Args[1]; cRed = (byte)__Args[2]; cGreen = (byte)__Args[3]; cBlue = (byte)__Args[4];
      }

      /// <summary>
      /// Forwards the index and unboxes a double return.
      /// </summary>
      public virtual unsafe double GetPhysicalValue(uint uIndex)
      {
         object[] __Args = new object[] { uIndex };
         object __RetVal = CallNative(Reference, "GetPhysicalValue", GetPhysicalValue28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
         return (double)__RetVal;
      }

      /// <summary>
      /// Maps a physical value to a palette index. The result is unboxed as uint, so the boxed
      /// return must be exactly uint.
      /// </summary>
      public virtual unsafe uint GetColorIndexFromPhysValue(double dPhysValue)
      {
         object[] __Args = new object[] { dPhysValue };
         object __RetVal = CallNative(Reference, "GetColorIndexFromPhysValue", GetColorIndexFromPhysValue29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
         return (uint)__RetVal;
      }

      /// <summary>
      /// Same double input as GetColorIndexFromPhysValue, but the native operation returns the
      /// color itself as unsigned int.
      /// </summary>
      public virtual unsafe uint GetColorAsIntFromPhysValue(double dPhysValue)
      {
         object[] __Args = new object[] { dPhysValue };
         object __RetVal = CallNative(Reference, "GetColorAsIntFromPhysValue", GetColorAsIntFromPhysValue30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
         return (uint)__RetVal;
      }

      /// <summary>
      /// dSlope and dOffset are overwritten from slots 0 and 1 whatever bool the call returns.
      /// </summary>
      public virtual unsafe bool GetPhysicalLinearCoefficients(ref double dSlope, ref double dOffset)
      {
         object[] __Args = new object[] { dSlope, dOffset };
         object __RetVal = CallNative(Reference, "GetPhysicalLinearCoefficients", GetPhysicalLinearCoefficients31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         dSlope = (double)__Args[0]; dOffset = (double)__Args[1];
         return (bool)__RetVal;
      }

      /// <summary>
      /// Same slot layout and copy-back as GetPhysicalLinearCoefficients, under the distinct native
      /// name GetPhysicalLinearCoefficientsForced.
      /// </summary>
      public virtual unsafe bool GetPhysicalLinearCoefficientsForced(ref double dSlope, ref double dOffset)
      {
         object[] __Args = new object[] { dSlope, dOffset };
         object __RetVal = CallNative(Reference, "GetPhysicalLinearCoefficientsForced", GetPhysicalLinearCoefficientsForced32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         dSlope = (double)__Args[0]; dOffset = (double)__Args[1];
         return (bool)__RetVal;
      }

      /// <summary>
      /// Four outputs in slots 0 to 3 with types double, double, uint, uint. Unboxing needs the
      /// exact boxed type, so a slot holding another numeric type would make its cast throw
      /// InvalidCastException.
      /// </summary>
      public virtual unsafe void GetEffectivePhysicalBoundaryValues(ref double dEffMin, ref double dEffMax, ref uint uIndexMin, ref uint uIndexMax)
      {
         object[] __Args = new object[] { dEffMin, dEffMax, uIndexMin, uIndexMax };
         CallNative(Reference, "GetEffectivePhysicalBoundaryValues", GetEffectivePhysicalBoundaryValues33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         dEffMin = (double)__Args[0]; dEffMax = (double)__Args[1]; uIndexMin = (uint)__Args[2]; uIndexMax = (uint)__Args[3];
      }

      /// <summary>
      /// eDataScaleType sits in slot 0 and is passed by value, so only slots 1 to 3 are copied back
      /// into the list and the two boundary refs.
      /// </summary>
      public virtual unsafe bool GetConvertedPhysicalColorPalette(global::DordeNia.ScaleType eDataScaleType, ref global::System.Collections.Generic.List<double> vPhysColorPalette, ref double dPhysMinBoundary, ref double dPhysMaxBoundary)
      {
         object[] __Args = new object[] { eDataScaleType, vPhysColorPalette, dPhysMinBoundary, dPhysMaxBoundary };
         object __RetVal = CallNative(Reference, "GetConvertedPhysicalColorPalette", GetConvertedPhysicalColorPalette34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         vPhysColorPalette = (global::System.Collections.Generic.List<double>)__Args[1]; dPhysMinBoundary = (double)__Args[2]; dPhysMaxBoundary = (double)__Args[3];
         return (bool)__RetVal;
      }

      /// <summary>
      /// No parameters. The bool comes from CallNative's return value.
      /// </summary>
      public virtual unsafe bool GetSemiTransparency()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetSemiTransparency", GetSemiTransparency35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe bool GetTransparency()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetTransparency", GetTransparency36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      /// <summary>
      /// Returns the native counter as uint. No parameters are listed, as shown in
      /// GetColorPaletteChangeCounter37.
      /// </summary>
      public virtual unsafe uint GetColorPaletteChangeCounter()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetColorPaletteChangeCounter", GetColorPaletteChangeCounter37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
         return (uint)__RetVal;
      }
   }
}
