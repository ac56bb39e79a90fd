/*
 * Wraps a native CalteVik.CImageSettings object through the raw pointer in Reference and forwards
 * every setting call to native code. The parameterless constructor allocates a 40-byte block with
 * Module1.@new and hands it to Module1.ccq, while the IntPtr constructor builds Reference from an
 * existing native object with CopyObject. Each public accessor puts its arguments in an object
 * array and passes them to CallNative with the native method name, a list of native parameter type
 * names from a matching private *_Signature method, the current method, and the managed and native
 * return types. It then casts the boxed result. A constructor must set Reference before any
 * accessor runs.
 */
using System;
using System.Reflection;
using System.Collections.Generic;

namespace DordeNia
{
   public class CImageSettings : CWrapperHelper
   {
      /// <summary>
      /// Pointer to the 40-byte native object; every accessor hands it to CallNative as the target.
      /// It stays null when the parameterless constructor's allocation returns null.
      /// </summary>
      public unsafe CalteVik.CImageSettings* Reference;

      /// <summary>
      /// Allocates and builds a new native object instead of wrapping an existing one.
      /// </summary>
      public unsafe CImageSettings()
      {
         try
         {
            // The signature and argument lists stay empty because this overload takes no
            // parameters, so ConvertArgs has nothing to convert.
            List<String> signature;
            signature=new List<String>();
            List<object> args=new List<object>();
            args=new List<object>();
            List<object> cArgs=new List<object>();
            cArgs=ConvertArgs(args,MethodBase.GetCurrentMethod(),signature);
            // Kept apart from Reference so the inner catch can still free the block when ccq fails
            // before Reference is assigned.
            CalteVik.CImageSettings* tmpRef;
            // The raw 40-byte block comes from Module1.@new. It is handed to ccq only when it is
            // non-null.
            tmpRef=(CalteVik.CImageSettings*)(Module1.@new(40UL));
            try
            {
               if((IntPtr)tmpRef!=IntPtr.Zero)
               {
                    // Reference takes the pointer ccq returns rather than tmpRef itself.
                    Reference=Module1.ccq(tmpRef);
               }
               else
               {
                    // If allocation returned null, Reference is left null and nothing is thrown.
                    // Later users must allow for a null Reference.
                    Reference=null;
               }
            }
            catch
            {
               // Reference is assigned only after ccq returns. If ccq throws, Dispose cannot reach
               // the block, so it is freed here with the same size given to @new before the outer
               // handler runs.
               if(tmpRef!=null)
               {
                  Module1.delete((void*)tmpRef,40UL);
               }
               throw;
            }
         }
         catch
         {
            // Runs after the inner handler has already freed the raw block.
            this.Dispose(true);
            // A bare throw rethrows the original exception with its stack trace, after both
            // handlers have cleaned up.
            throw;
         }
      }

      /// <summary>
      /// Arg must point at a readable native CImageSettings of at least 40 bytes, and Reference
      /// becomes whatever CopyObject returns for it. Dispose runs if CopyObject throws.
      /// </summary>
      public unsafe CImageSettings(IntPtr Arg)
      {
         try
         {
            // Same 40-byte size as the default constructor's allocation.
            Reference=(CalteVik.CImageSettings*)CopyObject(Arg.ToPointer(),40UL);
         }
         catch
         {
            // Releases whatever was set up before CopyObject failed; the rethrow then surfaces the
            // failure to the caller.
            this.Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Takes another CImageSettings, while CImageSettings1 takes nothing. The suffix separates
      /// the overloads.
      /// </summary>
      private List<String> CImageSettings0_Signature()
      {
         // The entries are native type names as strings, kept in parameter order, and CallNative
         // receives them together with the method name.
         List<String> method=new List<String>();
         method.Add("CalteVik::CImageSettings");
         return method;
      }

      private List<String> CImageSettings1_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> operator__equal__equal2_Signature()
      {
         // The equality and inequality signatures both list one parameter of the wrapped native
         // type.
         List<String> method=new List<String>();
         method.Add("CalteVik::CImageSettings");
         return method;
      }

      private List<String> operator__not__equal3_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CImageSettings");
         return method;
      }

      /// <summary>
      /// Enum parameters are named with their nested native type, here CImageSettings::PixelFormat.
      /// </summary>
      private List<String> SetPixelFormat4_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CImageSettings::PixelFormat");
         return method;
      }

      private List<String> GetPixelFormat5_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetAlphaMode6_Signature()
      {
         // Alpha mode uses the same nested-enum naming as the pixel format signature.
         List<String> method=new List<String>();
         method.Add("CalteVik::CImageSettings::AlphaMode");
         return method;
      }

      private List<String> GetAlphaMode7_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetMagnificationMode8_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CImageSettings::MagnificationMode");
         return method;
      }

      private List<String> GetMagnificationMode9_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetMinificationMode10_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CImageSettings::MinificationMode");
         return method;
      }

      private List<String> GetMinificationMode11_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// Each bool setter pairs with a getter that has an empty signature, e.g. SetMirrorX12 and
      /// MirrorX13.
      /// </summary>
      private List<String> SetMirrorX12_Signature()
      {
         // A single bool parameter; the list's length must match the argument array each setter
         // builds.
         List<String> method=new List<String>();
         method.Add("bool");
         return method;
      }

      private List<String> MirrorX13_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetMirrorY14_Signature()
      {
         List<String> method=new List<String>();
         method.Add("bool");
         return method;
      }

      private List<String> MirrorY15_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetSwapXY16_Signature()
      {
         List<String> method=new List<String>();
         method.Add("bool");
         return method;
      }

      private List<String> SwapXY17_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetOptimizeRepaint18_Signature()
      {
         List<String> method=new List<String>();
         method.Add("bool");
         return method;
      }

      private List<String> OptimizeRepaint19_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetTriPolyline20_Signature()
      {
         List<String> method=new List<String>();
         method.Add("bool");
         return method;
      }

      private List<String> TriPolyline21_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetColor22_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CColor");
         return method;
      }

      private List<String> GetColor23_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// Value is boxed into a one-element array that lines up with the one entry in
      /// SetPixelFormat4_Signature; typeof(void) and "void" mark that no result is expected.
      /// </summary>
      public virtual unsafe void SetPixelFormat(PixelFormat Value)
      {
         object[] __Args = new object[] { Value };
         CallNative(Reference, "SetPixelFormat", SetPixelFormat4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe PixelFormat GetPixelFormat()
      {
         object[] __Args = new object[] { };
         // The managed enum type and the native nested-enum name are both passed, so CallNative
         // knows what to return.
         object __RetVal = CallNative(Reference, "GetPixelFormat", GetPixelFormat5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(PixelFormat), "CalteVik::CImageSettings::PixelFormat", __Args);
         // Unboxing throws NullReferenceException if CallNative returns null, and
         // InvalidCastException if it returns a box of another type.
         return (PixelFormat)__RetVal;
      }

      public virtual unsafe void SetMagnificationMode(MagnificationMode Value)
      {
         // Same pattern as SetPixelFormat: one boxed enum argument, matched by the one entry in
         // SetMagnificationMode8_Signature.
         object[] __Args = new object[] { Value };
         CallNative(Reference, "SetMagnificationMode", SetMagnificationMode8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe MagnificationMode GetMagnificationMode()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetMagnificationMode", GetMagnificationMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(MagnificationMode), "CalteVik::CImageSettings::MagnificationMode", __Args);
         return (MagnificationMode)__RetVal;
      }

      public virtual unsafe void SetMinificationMode(MinificationMode Value)
      {
         // One boxed argument, matched by the single MinificationMode entry in
         // SetMinificationMode10_Signature.
         object[] __Args = new object[] { Value };
         CallNative(Reference, "SetMinificationMode", SetMinificationMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe MinificationMode GetMinificationMode()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetMinificationMode", GetMinificationMode11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(MinificationMode), "CalteVik::CImageSettings::MinificationMode", __Args);
         return (MinificationMode)__RetVal;
      }

      public virtual unsafe void SetColor(CColor Value)
      {
         // The managed CColor wrapper itself goes in the array while the signature names
         // CalteVik::CColor, so turning the wrapper into a native colour is left to CallNative.
         object[] __Args = new object[] { Value };
         CallNative(Reference, "SetColor", SetColor22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe CColor GetColor()
      {
         object[] __Args = new object[] { };
         // typeof(CColor) asks for a managed wrapper rather than a raw native value.
         object __RetVal = CallNative(Reference, "GetColor", GetColor23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CColor), "CalteVik::CColor", __Args);
         // This is a reference cast, so a null result comes back as null and a different object
         // type throws InvalidCastException.
         return (CColor)__RetVal;
      }

      public virtual unsafe void SetMirrorX(bool bValue)
      {
         // The bool setters each pass one boxed bool to match their one-entry "bool" signature.
         object[] __Args = new object[] { bValue };
         CallNative(Reference, "SetMirrorX", SetMirrorX12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool MirrorX()
      {
         object[] __Args = new object[] { };
         // Bool getters pass an empty array, matching their empty signatures, and ask for a bool
         // result.
         object __RetVal = CallNative(Reference, "MirrorX", MirrorX13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         // Unboxing fails with NullReferenceException when CallNative returns null.
         return (bool)__RetVal;
      }

      public virtual unsafe void SetMirrorY(bool bValue)
      {
         object[] __Args = new object[] { bValue };
         CallNative(Reference, "SetMirrorY", SetMirrorY14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool MirrorY()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "MirrorY", MirrorY15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetSwapXY(bool bValue)
      {
         // SetSwapXY follows the same one-bool pattern as the mirror setters.
         object[] __Args = new object[] { bValue };
         CallNative(Reference, "SetSwapXY", SetSwapXY16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool SwapXY()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "SwapXY", SwapXY17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetOptimizeRepaint(bool bValue)
      {
         // Same single-bool pattern; the list from SetOptimizeRepaint18_Signature has exactly one
         // entry.
         object[] __Args = new object[] { bValue };
         CallNative(Reference, "SetOptimizeRepaint", SetOptimizeRepaint18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool OptimizeRepaint()
      {
         object[] __Args = new object[] { };
         // The getter name has no Get prefix, so the native method is named just OptimizeRepaint,
         // as passed here.
         object __RetVal = CallNative(Reference, "OptimizeRepaint", OptimizeRepaint19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetTriPolyline(bool bValue)
      {
         object[] __Args = new object[] { bValue };
         // The argument array must stay in step with SetTriPolyline20_Signature; adding a
         // parameter means changing both.
         CallNative(Reference, "SetTriPolyline", SetTriPolyline20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool TriPolyline()
      {
         object[] __Args = new object[] { };
         // Like the other bool getters, it calls the native method by its bare name with no
         // arguments.
         object __RetVal = CallNative(Reference, "TriPolyline", TriPolyline21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         // The unboxing cast throws if the native call returns anything other than a boxed bool.
         return (bool)__RetVal;
      }
   }
}
