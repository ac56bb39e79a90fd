/*
 * Wraps a native rectangle of four ints held in a 16-byte block that each constructor obtains from
 * CopyObject, either from an existing address or from a null source. The four-int constructor then
 * initialises that block through a native constructor call. Getters and mutators box their
 * arguments in parameter order, hand Reference, the native method name, the matching signature
 * list, the current method and the managed and native return types to CallNative, then unbox the
 * result. Normalize instead drives ConvertArgs, Module1.cln, ReConvertArgs and FreeMemory
 * directly. Every constructor disposes the instance and rethrows when its setup throws.
 */
using System;
using System.Reflection;
using System.Collections.Generic;

namespace DordeNia
{
   /// <summary>
   /// Wraps a native CRect&lt;int&gt;. Each private *_Signature method lists the native parameter
   /// types of one operation, in declaration order. The number in the name tells overloads apart:
   /// Inflate26 takes four ints and Inflate27 takes two.
   /// </summary>
   public class CRect_int : CWrapperHelper
   {
      /// <summary>
      /// Points at a 16-byte native block: four 4-byte ints, the count that CRect_int0_Signature
      /// and Set8_Signature list.
      /// </summary>
      public unsafe CalteVik.av* Reference;

      /// <summary>
      /// Reference ends up as the pointer CopyObject returns rather than Arg itself, so later calls
      /// act on that block.
      /// </summary>
      public unsafe CRect_int(IntPtr Arg)
      {
         try
         {
            // The size passed here must equal the native object size. 16 = 4 ints × 4 bytes.
            Reference=(CalteVik.av*)CopyObject(Arg.ToPointer(),16UL);
         }
         catch
         {
            // The caller never receives this instance and so cannot dispose it. It is disposed
            // here before the exception goes on.
            this.Dispose(true);
            // A bare throw keeps the original exception and its stack trace, which rethrowing the
            // caught object by name would reset.
            throw;
         }
      }

      /// <summary>
      /// An empty list, as in CRect_int1_Signature, means the operation takes no parameters.
      /// </summary>
      private List<String> CRect_int0_Signature()
      {
         // Four ints in left, top, right, bottom order, matching the __Args array of the
         // four-argument constructor that passes this list.
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         return method;
      }

      private List<String> CRect_int1_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// The position getters each take no parameters; the rectangle they read reaches CallNative
      /// only as Reference.
      /// </summary>
      private List<String> Left2_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> Top3_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> Right4_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> Bottom5_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> Width6_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> Height7_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// The same four ints as the constructor list, in the left, top, right, bottom order that Set
      /// boxes them.
      /// </summary>
      private List<String> Set8_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         return method;
      }

      private List<String> IsNull9_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> IsEmpty10_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// The steps keep a fixed order. ConvertArgs runs before the native call and ReConvertArgs
      /// after it. FreeMemory comes last, after ReConvertArgs has used cArgs. With no parameters
      /// both lists stay empty, but the same sequence still runs.
      /// </summary>
      public virtual unsafe void Normalize()
      {
         List<object> args;
         List<String> signature;
         signature=new List<String>();
         args=new List<object>();
         List<object> cArgs=new List<object>();
         // cArgs is replaced by what ConvertArgs returns, and that result is what ReConvertArgs
         // receives after the native call.
         cArgs=ConvertArgs(args,MethodBase.GetCurrentMethod(),signature);
         // The rectangle itself goes in through Reference, not through args, so the signature
         // stays empty.
         Module1.cln(this.Reference);

         ReConvertArgs(args,cArgs,MethodBase.GetCurrentMethod(),signature);
         FreeMemory();
      }

      private List<String> Normalize11_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> Normalized12_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// Four ints in the dLeft, dTop, dRight, dBottom order that Adjust boxes them.
      /// </summary>
      private List<String> Adjust13_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         return method;
      }

      /// <summary>
      /// Same four-int shape as Adjust13_Signature, kept as a separate list under its own number.
      /// </summary>
      private List<String> Adjusted14_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         return method;
      }

      /// <summary>
      /// Lists only the other operand. The rectangle held in Reference is not part of the list.
      /// </summary>
      private List<String> operator__or15_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CRect<int>");
         return method;
      }

      /// <summary>
      /// Like the other operator signatures, it lists one CRect&lt;int&gt; by its native name for
      /// the second operand.
      /// </summary>
      private List<String> operator__and16_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CRect<int>");
         return method;
      }

      private List<String> operator__or__equal17_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CRect<int>");
         return method;
      }

      private List<String> operator__and__equal18_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CRect<int>");
         return method;
      }

      private List<String> operator__equal__equal19_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CRect<int>");
         return method;
      }

      private List<String> operator__not__equal20_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CRect<int>");
         return method;
      }

      /// <summary>
      /// Two ints, so the two offsets are told apart by position alone.
      /// </summary>
      private List<String> MoveBy21_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         return method;
      }

      private List<String> SetLeft22_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      private List<String> SetTop23_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      private List<String> SetWidth24_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      private List<String> SetHeight25_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      private List<String> Inflate26_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         return method;
      }

      private List<String> Inflate27_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         return method;
      }

      /// <summary>
      /// Two ints, matching the pair of coordinates the operation name refers to; their order is
      /// the native order.
      /// </summary>
      private List<String> PointInRect28_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         return method;
      }

      private List<String> MovePointIntoRect29_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         return method;
      }

      private List<String> MovePointIntoRectHorizontally30_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      private List<String> MovePointIntoRectVertically31_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      private List<String> GetDistance32_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         return method;
      }

      /// <summary>
      /// Five ints with nothing but position to separate them; CheckDistanceFromEllipse34 repeats
      /// these five and then adds a bool.
      /// </summary>
      private List<String> CheckDistance33_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         return method;
      }

      /// <summary>
      /// The same five ints as CheckDistance33, followed by a bool. The order follows the native
      /// declaration.
      /// </summary>
      private List<String> CheckDistanceFromEllipse34_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("bool");
         return method;
      }

      /// <summary>
      /// Takes a whole rectangle by its native type name, the same entry the operator signatures
      /// use.
      /// </summary>
      private List<String> CheckInside35_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CRect<int>");
         return method;
      }

      /// <summary>
      /// Type strings keep the native spelling, including the space in "&gt; &gt;". Edit them
      /// character for character.
      /// </summary>
      private List<String> IntersectBorderWithLine36_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("int");
         method.Add("std::vector<int,std::allocator<int> >");
         return method;
      }

      /// <summary>
      /// A single int parameter.
      /// </summary>
      private List<String> Stretch37_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      /// <summary>
      /// A zeroed native rectangle.
      /// </summary>
      public unsafe CRect_int()
      {
         try
         {
            // The same size as the IntPtr constructor uses, so every instance's Reference spans 16
            // bytes.
            Reference = (CalteVik.av*)CopyObject(null, 16UL);
         }
         catch
         {
            // Disposing here releases what was set up so far, since the caller never gets this
            // instance back.
            Dispose(true);
            throw;
         }
      }

      public unsafe CRect_int(int left, int top, int right, int bottom)
      {
         try
         {
            // The block has to exist before the native constructor call below, because CallNative
            // receives Reference as the object to act on.
            Reference = (CalteVik.av*)CopyObject(null, 16UL);
            // Boxed in the order CRect_int0_Signature lists them; for example CRect_int(0, 0, 10,
            // 5) sends 0, 0, 10, 5 as left, top, right, bottom.
            object[] __Args = new object[] { left, top, right, bottom };
            // A void return, so the result of CallNative is ignored; if CallNative throws, the
            // catch below disposes this instance and rethrows.
            CallNative(Reference, "CRect_int", CRect_int0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         }
         catch
         {
            Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Unboxing to int throws InvalidCastException when the boxed value is not an int, and
      /// NullReferenceException when it is null.
      /// </summary>
      public virtual unsafe int Left()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "Left", Left2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         return (int)__RetVal;
      }

      public virtual unsafe int Top()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "Top", Top3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         return (int)__RetVal;
      }

      public virtual unsafe int Right()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "Right", Right4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         return (int)__RetVal;
      }

      public virtual unsafe int Bottom()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "Bottom", Bottom5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         return (int)__RetVal;
      }

      /// <summary>
      /// Width is asked of the native side through CallNative, not computed here from Right() and
      /// Left().
      /// </summary>
      public virtual unsafe int Width()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "Width", Width6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         return (int)__RetVal;
      }

      public virtual unsafe int Height()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "Height", Height7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
         return (int)__RetVal;
      }

      /// <summary>
      /// Writes through the existing block in Reference; unlike the four-int constructor it creates
      /// no new block.
      /// </summary>
      public virtual unsafe void Set(int left, int top, int right, int bottom)
      {
         object[] __Args = new object[] { left, top, right, bottom };
         CallNative(Reference, "Set", Set8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      /// <summary>
      /// IsNull and IsEmpty are separate native queries, each returning a bool unboxed the same
      /// way.
      /// </summary>
      public virtual unsafe bool IsNull()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "IsNull", IsNull9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe bool IsEmpty()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "IsEmpty", IsEmpty10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      /// <summary>
      /// The four deltas go in the order Adjust13_Signature lists and nothing is returned.
      /// </summary>
      public virtual unsafe void Adjust(int dLeft, int dTop, int dRight, int dBottom)
      {
         object[] __Args = new object[] { dLeft, dTop, dRight, dBottom };
         CallNative(Reference, "Adjust", Adjust13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }
   }
}
