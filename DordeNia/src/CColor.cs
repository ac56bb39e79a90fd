/*
 * Wraps a native four-byte colour held through an unmanaged pointer, so managed code can build one
 * and read it back as a packed integer. Every constructor first obtains the four bytes through the
 * inherited CopyObject. The channel constructors then call the native "CColor" constructor through
 * CallNative, passing a list of native parameter type names from a private signature builder. Any
 * constructor failure runs Dispose(true) before rethrowing.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
   public class CColor : CWrapperHelper
   {
      /// <summary>
      /// Points to the native four-byte struct; when it is null, GetColorAsInt returns 0.
      /// </summary>
      public unsafe CalteVik.CColor* Reference;

      public unsafe CColor(IntPtr Arg)
      {
         try
         {
            // The size of 4 matches the struct's four byte-sized channels.
            Reference=(CalteVik.CColor*)CopyObject(Arg.ToPointer(),4UL);
         }
         catch
         {
            // Runs Dispose(true) on the partly built wrapper; the bare throw then rethrows the
            // original exception with its stack intact.
            this.Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Native parameter types for the three-channel constructor; their order must match the red,
      /// green, blue order of that constructor's argument array.
      /// </summary>
      private List<String> CColor0_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned char");
         method.Add("unsigned char");
         method.Add("unsigned char");
         return method;
      }

      /// <summary>
      /// As above, with a fourth byte for alpha after blue.
      /// </summary>
      private List<String> CColor1_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned char");
         method.Add("unsigned char");
         method.Add("unsigned char");
         method.Add("unsigned char");
         return method;
      }

      private List<String> CColor2_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> operator__equal__equal3_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CColor");
         return method;
      }

      private List<String> operator__not__equal4_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CColor");
         return method;
      }

      private List<String> GetColorAsInt5_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// The colour packed as ARGB: alpha in the high byte, then red, green and blue. Read from the
      /// four channel bytes of the native CColor.
      /// </summary>
      public virtual unsafe uint GetColorAsInt()
      {
         // A null pointer gives 0, the same value as transparent black.
         if (Reference == null)
            return 0;
         // Example: alpha 255, red 0x10, green 0x20, blue 0x30 gives 0xFF102030.
         return ((uint)Reference->alpha << 24) | ((uint)Reference->red << 16) | ((uint)Reference->green << 8) | (uint)Reference->blue;
      }

      /// <summary>
      /// A zeroed native colour (black, transparent).
      /// </summary>
      public unsafe CColor()
      {
         try
         {
            Reference = (CalteVik.CColor*)CopyObject(null, 4UL);
         }
         catch
         {
            Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Opaque colour.
      /// </summary>
      public unsafe CColor(byte red, byte green, byte blue)
      {
         try
         {
            Reference = (CalteVik.CColor*)CopyObject(null, 4UL);
            object[] __Args = new object[] { red, green, blue };
            // GetCurrentMethod hands CallNative this constructor's reflection info, along with a
            // void return type.
            CallNative(Reference, "CColor", CColor0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         }
         catch
         {
            Dispose(true);
            throw;
         }
      }

      public unsafe CColor(byte red, byte green, byte blue, byte alpha)
      {
         try
         {
            Reference = (CalteVik.CColor*)CopyObject(null, 4UL);
            object[] __Args = new object[] { red, green, blue, alpha };
            CallNative(Reference, "CColor", CColor1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         }
         catch
         {
            Dispose(true);
            throw;
         }
      }
   }
}
