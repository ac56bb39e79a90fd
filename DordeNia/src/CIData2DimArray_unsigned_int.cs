/*
 * Forwards operations on a native two-dimensional unsigned-int array to CallNative, inherited from
 * CWrapperHelper, aiming them at whatever pointer Reference holds when the call is made. A public
 * method boxes its arguments into an object array, fetches the native parameter type names from
 * the *_Signature method with the matching suffix, and passes its own reflection MethodInfo plus
 * the managed and native return types. For ref parameters the array slots are read back after the
 * call, so values CallNative leaves there reach the caller. The block and row writers come in
 * pairs for UInt32[] and List<UInt32>, differing only in the first signature entry.
 */
using DordeNia;
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
namespace DordeNia
    {
    /// <summary>
    /// Wraps a pointer to a native two-dimensional unsigned-int data array. Like the annotation
    /// wrapper, it only stores the pointer it is given.
    /// </summary>
    public class CIData2DimArray_unsigned_int : CWrapperHelper, IData2DimArray_unsigned_int
        {
        /// <summary>
        /// The native array that the forwarding methods below pass to CallNative. It is public, so
        /// code outside the class can rebind it directly as well as through SetIFReference.
        /// </summary>
        public unsafe CalteVik.cf* Reference;
        /// <summary>
        /// Creates an unbound wrapper with a null Reference. SetIFReference must bind it before any
        /// native call.
        /// </summary>
        public unsafe CIData2DimArray_unsigned_int()
            {
            // success turns true only after the try body finishes; if the assignment threw, the
            // finally block would see false and dispose the half-built object before the exception
            // continues outward.
            bool success = false;
            try
                {
                Reference = null;
                success = true;
                }
            finally
                {
                // On the normal path this test is false and the finally block does nothing, so the
                // new object is left as built.
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        /// <summary>
        /// Reinterprets the address held by Arg as an array pointer without validating it.
        /// </summary>
        public unsafe CIData2DimArray_unsigned_int(IntPtr Arg)
            {
            bool success = false;
            try
                {
                // ToPointer only reinterprets the address and reads nothing from it, so
                // IntPtr.Zero leaves Reference null, the same state the parameterless constructor
                // produces.
                Reference = (CalteVik.cf*)Arg.ToPointer();
                success = true;
                }
            finally
                {
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        /// <summary>
        /// Stores the caller's pointer itself, so this wrapper and the caller then address the same
        /// native array.
        /// </summary>
        public unsafe CIData2DimArray_unsigned_int(CalteVik.cf* Arg)
            {
            bool success = false;
            try
                {
                Reference = Arg;
                success = true;
                }
            finally
                {
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        /// <summary>
        /// Replaces the bound array. The earlier pointer is not released.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.cf* Arg)
            {
            // A null Arg unbinds the wrapper; later forwarding calls then hand a null Reference to
            // CallNative.
            Reference = Arg;
            }
        /// <summary>
        /// Each list gives the native parameter types of one call in argument order, and the
        /// numeric suffix links it to its caller, for example SetEvaluationType uses
        /// SetEvaluationType0_Signature. Here the single parameter is a native enum written with
        /// its qualified name.
        /// </summary>
        List<String> SetEvaluationType0_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::IMeasData::ParameterEvaluation");
            return args;
            }
        /// <summary>
        /// The native call takes three unsigned ints followed by two bools. GetIndexCount2 lists
        /// the same three unsigned ints, so the counts come back through its parameters.
        /// </summary>
        List<String> SetIndexCount1_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("unsigned int");
            args.Add("unsigned int");
            args.Add("bool");
            args.Add("bool");
            return args;
            }
        List<String> GetIndexCount2_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("unsigned int");
            args.Add("unsigned int");
            return args;
            }
        /// <summary>
        /// The reserved count is followed by two bool flags, in the same trailing shape as
        /// SetIndexCount1.
        /// </summary>
        List<String> SetReservedDataCount3_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("bool");
            args.Add("bool");
            return args;
            }
        /// <summary>
        /// Empty, so GetReservedDataCount sends no arguments and receives the count only through
        /// CallNative's return value.
        /// </summary>
        List<String> GetReservedDataCount4_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// One bool flag; the matching getter list GetRingbufferMode6 is empty and the flag comes
        /// back as the call's bool result.
        /// </summary>
        List<String> SetRingbufferMode5_Signature()
            {
            List<String> args = new List<String>();
            args.Add("bool");
            return args;
            }
        List<String> GetRingbufferMode6_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// The capacity takes one extra bool after the count.
        /// </summary>
        List<String> SetRingbufferCapacity7_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("bool");
            return args;
            }
        /// <summary>
        /// Empty; the capacity comes back as CallNative's return value, which GetRingbufferCapacity
        /// unboxes as UInt32.
        /// </summary>
        List<String> GetRingbufferCapacity8_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Appending rows takes two unsigned int arguments.
        /// </summary>
        List<String> AppendNewRows9_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("unsigned int");
            return args;
            }
        /// <summary>
        /// SetValue passes three unsigned ints in the order listed here. Reordering this list would
        /// change how arguments are converted.
        /// </summary>
        List<String> SetValue10_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("unsigned int");
            args.Add("unsigned int");
            return args;
            }
        /// <summary>
        /// The enum is named by the same qualified text that GetAxisType passes as its native
        /// return type, so the setter and the getter describe one native type.
        /// </summary>
        List<String> SetAxisType11_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::ICoreTypes::AxisType");
            return args;
            }
        List<String> GetAxisType12_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Like SetAxisType11, the qualified ScaleType name matches the return-type text
        /// GetScaleType hands to CallNative.
        /// </summary>
        List<String> SetScaleType13_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::ICoreTypes::ScaleType");
            return args;
            }
        List<String> GetScaleType14_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// The not-a-number marker is itself an unsigned int. Integer data has no NaN of its own,
        /// so one ordinary value is set aside for this.
        /// </summary>
        List<String> SetNotANumberValue15_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            return args;
            }
        /// <summary>
        /// Empty; GetNotANumberValue receives the marker only through CallNative's result.
        /// </summary>
        List<String> GetNotANumberValue16_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }

        /// <summary>
        /// Six entries: a raw unsigned int pointer for the UInt32[] overload, then five unsigned
        /// ints in the order uXOffset, uXCount, uYOffset, uYCount, uPadByteCount. Set2DimValues18
        /// repeats this list except for its first entry.
        /// </summary>
        private System.Collections.Generic.List<string> Set2DimValues17_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Values is a ref parameter because the array goes into __Args slot 0 and is read back
        /// from there after the call, so if CallNative puts a different array in that slot the
        /// caller receives it.
        /// </summary>
        public virtual unsafe bool Set2DimValues(ref UInt32[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
        {
            // Each value's position lines up with the same position in the signature list: Values
            // with the pointer entry, the five counts with the five unsigned int entries.
            // Reordering either side alone would pair values with the wrong native types.
            object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
            // GetCurrentMethod hands CallNative this overload's own MethodInfo, and typeof(bool)
            // with "bool" give the managed and native return types.
            object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (UInt32[])__Args[0];
            // A plain unboxing cast: a null result throws NullReferenceException and a boxed value
            // of another type throws InvalidCastException.
            return (bool)__RetVal;
        }

        /// <summary>
        /// Differs from Set2DimValues17 only in naming a std::vector instead of a raw pointer,
        /// which pairs with the List&lt;UInt32&gt; overload below.
        /// </summary>
        private System.Collections.Generic.List<string> Set2DimValues18_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Sends the same native name "Set2DimValues" as the array overload; only the signature
        /// list and the managed type of Values tell the two apart. After the call slot 0 is cast
        /// back to List&lt;UInt32&gt;.
        /// </summary>
        public virtual unsafe bool Set2DimValues(ref List<UInt32> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
        {
            object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
            object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<UInt32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same six entries as Set2DimValues17; the two calls differ only in the native method name
        /// string they send.
        /// </summary>
        private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount19_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Built like the array overload of Set2DimValues but sends the native name
        /// "Set2DimValuesAndAdjustCount"; Values is again copied back from slot 0 after the call.
        /// </summary>
        public virtual unsafe bool Set2DimValuesAndAdjustCount(ref UInt32[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
        {
            object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
            object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (UInt32[])__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Vector counterpart of Set2DimValuesAndAdjustCount19, used by the List&lt;UInt32&gt;
        /// overload below.
        /// </summary>
        private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount20_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// List overload; the copy-back cast throws InvalidCastException if slot 0 holds something
        /// other than a List&lt;UInt32&gt;, while a null slot gives the caller null.
        /// </summary>
        public virtual unsafe bool Set2DimValuesAndAdjustCount(ref List<UInt32> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
        {
            object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
            object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<UInt32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Nine entries: the values pointer, then eight unsigned ints in the order uSrcCountX,
        /// uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY,
        /// fillValue.
        /// </summary>
        private System.Collections.Generic.List<string> Overwrite2DimValues21_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// fillValue travels as the last unsigned int; the nine values in __Args follow the order
        /// of Overwrite2DimValues21_Signature entry by entry.
        /// </summary>
        public virtual unsafe bool Overwrite2DimValues(ref UInt32[] Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, UInt32 fillValue)
        {
            object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
            object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (UInt32[])__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Vector counterpart of Overwrite2DimValues21, used by the List&lt;UInt32&gt; overload
        /// below.
        /// </summary>
        private System.Collections.Generic.List<string> Overwrite2DimValues22_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool Overwrite2DimValues(ref List<UInt32> Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, UInt32 fillValue)
        {
            object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
            object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<UInt32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Three entries: the values pointer, then uXOffset and uYOffset.
        /// </summary>
        private System.Collections.Generic.List<string> SetRowValues23_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Only two coordinates travel with the values here; no count argument is sent alongside
        /// Values.
        /// </summary>
        public virtual unsafe bool SetRowValues(ref UInt32[] Values, UInt32 uXOffset, UInt32 uYOffset)
        {
            object[] __Args = new object[] { Values, uXOffset, uYOffset };
            object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (UInt32[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetRowValues24_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// List overload of SetRowValues, matched to the vector entry in SetRowValues24_Signature.
        /// </summary>
        public virtual unsafe bool SetRowValues(ref List<UInt32> Values, UInt32 uXOffset, UInt32 uYOffset)
        {
            object[] __Args = new object[] { Values, uXOffset, uYOffset };
            object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<UInt32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Two entries: the values pointer and uRowCount.
        /// </summary>
        private System.Collections.Generic.List<string> AppendRowValues25_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// uRowCount is sent as the second argument after Values; unlike the block writers, no
        /// offsets are passed.
        /// </summary>
        public virtual unsafe bool AppendRowValues(ref UInt32[] Values, UInt32 uRowCount)
        {
            object[] __Args = new object[] { Values, uRowCount };
            object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (UInt32[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> AppendRowValues26_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool AppendRowValues(ref List<UInt32> Values, UInt32 uRowCount)
        {
            object[] __Args = new object[] { Values, uRowCount };
            object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<UInt32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same two entries as AppendRowValues25; only the native name of the call differs.
        /// </summary>
        private System.Collections.Generic.List<string> PrependRowValues27_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Mirrors AppendRowValues except for the native method name "PrependRowValues".
        /// </summary>
        public virtual unsafe bool PrependRowValues(ref UInt32[] Values, UInt32 uRowCount)
        {
            object[] __Args = new object[] { Values, uRowCount };
            object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (UInt32[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> PrependRowValues28_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool PrependRowValues(ref List<UInt32> Values, UInt32 uRowCount)
        {
            object[] __Args = new object[] { Values, uRowCount };
            object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<UInt32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// One unsigned int carrying the start Y index.
        /// </summary>
        private System.Collections.Generic.List<string> SetDataStartYIndex29_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// A void call: typeof(void) and "void" are passed as return types and CallNative's result
        /// is not used.
        /// </summary>
        public virtual unsafe void SetDataStartYIndex(UInt32 uStartYIndex)
        {
            object[] __Args = new object[] { uStartYIndex };
            CallNative(Reference, "SetDataStartYIndex", SetDataStartYIndex29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        private System.Collections.Generic.List<string> GetDataStartYIndex30_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            return Signature;
        }

        /// <summary>
        /// No arguments; the unboxing cast needs CallNative to return a boxed UInt32 exactly,
        /// because unboxing to UInt32 rejects other boxed integer types such as int or ulong.
        /// </summary>
        public virtual unsafe UInt32 GetDataStartYIndex()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDataStartYIndex", GetDataStartYIndex30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }

        /// <summary>
        /// The managed ParameterEvaluation value is boxed into __Args while the signature names the
        /// native enum type.
        /// </summary>
        public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The five values line up with SetIndexCount1_Signature, three unsigned ints then two
        /// bools, and the bool result is returned as-is.
        /// </summary>
        public virtual unsafe bool SetIndexCount(UInt32 Arg1, UInt32 Arg2, UInt32 Arg3, bool Arg4, bool Arg5)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5 };
            object __RetVal = CallNative(Reference, "SetIndexCount", SetIndexCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The incoming values of Arg1 to Arg3 are still placed in __Args; afterwards all three
        /// refs are overwritten from the array, so a slot CallNative leaves untouched hands back
        /// the caller's own input.
        /// </summary>
        public virtual unsafe void GetIndexCount(ref UInt32 Arg1, ref UInt32 Arg2, ref UInt32 Arg3)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3 };
            CallNative(Reference, "GetIndexCount", GetIndexCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Arg1 = (UInt32)__Args[0]; Arg2 = (UInt32)__Args[1]; Arg3 = (UInt32)__Args[2];
        }

        /// <summary>
        /// One count and two flags, in the order of SetReservedDataCount3_Signature; the bool
        /// result is returned unchanged.
        /// </summary>
        public virtual unsafe bool SetReservedDataCount(UInt32 Arg1, bool Arg2, bool Arg3)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3 };
            object __RetVal = CallNative(Reference, "SetReservedDataCount", SetReservedDataCount3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Counterpart of SetReservedDataCount: sends nothing and unboxes the count as UInt32.
        /// </summary>
        public virtual unsafe UInt32 GetReservedDataCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetReservedDataCount", GetReservedDataCount4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }

        /// <summary>
        /// Sends one flag and returns nothing; GetRingbufferMode reads it back.
        /// </summary>
        public virtual unsafe void SetRingbufferMode(bool Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetRingbufferMode", SetRingbufferMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetRingbufferMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRingbufferMode", GetRingbufferMode6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// A void call that sends the capacity and the extra bool together, in signature order.
        /// </summary>
        public virtual unsafe void SetRingbufferCapacity(UInt32 Arg1, bool Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe UInt32 GetRingbufferCapacity()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }

        /// <summary>
        /// Two unsigned ints per AppendNewRows9_Signature; unlike AppendRowValues, no value array
        /// is sent.
        /// </summary>
        public virtual unsafe bool AppendNewRows(UInt32 Arg1, UInt32 Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            object __RetVal = CallNative(Reference, "AppendNewRows", AppendNewRows9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Three unsigned ints in the order of SetValue10_Signature, with a bool result.
        /// </summary>
        public virtual unsafe bool SetValue(UInt32 Arg1, UInt32 Arg2, UInt32 Arg3)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3 };
            object __RetVal = CallNative(Reference, "SetValue", SetValue10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetAxisType(AxisType Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetAxisType", SetAxisType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The result is unboxed straight to the managed AxisType enum.
        /// </summary>
        public virtual unsafe AxisType GetAxisType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
            return (AxisType)__RetVal;
        }

        public virtual unsafe void SetScaleType(ScaleType Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetScaleType", SetScaleType13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The result is unboxed straight to the managed ScaleType enum.
        /// </summary>
        public virtual unsafe ScaleType GetScaleType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
            return (ScaleType)__RetVal;
        }

        /// <summary>
        /// The marker is passed as a plain UInt32, the same type as the data values.
        /// </summary>
        public virtual unsafe void SetNotANumberValue(UInt32 Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetNotANumberValue", SetNotANumberValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Returns the current marker, unboxed as UInt32.
        /// </summary>
        public virtual unsafe UInt32 GetNotANumberValue()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }
    }
}
