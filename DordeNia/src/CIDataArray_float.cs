/*
 * Exposes a native data array of floats to managed code through a single stored pointer. Every
 * public operation builds an object array from its arguments, asks a private helper for the
 * ordered list of native parameter type names, and calls CallNative with the target pointer, the
 * native method name, that list, the current MethodInfo and the expected return types. After the
 * call it reassigns ref parameters from the array and unboxes the return value. The constructors
 * and SetIFReference change nothing but Reference, which every forwarded call reads when it runs.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native float data array, including ring-buffer and NaN-marker settings; the double
    /// and unsigned int wrappers mirror it with only the element type changed.
    /// </summary>
    public class CIDataArray_float : CWrapperHelper, IDataArray_float
    {

        /// <summary>
        /// Target of every forwarded call. Because it is a public field, code outside the class can
        /// also redirect the wrapper by writing to it.
        /// </summary>
        public unsafe CalteVik.IDataArray_float* Reference;

        /// <summary>
        /// base() completes before this try block is entered, so only an exception from the
        /// assignment below can leave the flag false.
        /// </summary>
        public unsafe CIDataArray_float():
            base()
        {
            // Set true only once the body finishes, so the finally block disposes just on an
            // exception.
            bool noexcept = false;
            try
            {
                // Starts detached with a null native pointer.
                Reference = (CalteVik.IDataArray_float*)0;
                noexcept = true;
            }
            finally
            {
                // A wrapper whose constructor throws is never returned to a caller, so this is the
                // only place its base cleanup can run.
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// An IntPtr.Zero argument ends with a null pointer, the same as the parameterless
        /// constructor.
        /// </summary>
        public unsafe CIDataArray_float(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // The address is reinterpreted without checking its type.
                Reference = (CalteVik.IDataArray_float*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// Keeps Arg as given. Nothing in this class releases the native object, so only the
        /// address is recorded here.
        /// </summary>
        public unsafe CIDataArray_float(CalteVik.IDataArray_float* Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                Reference = Arg;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// Swaps the native target; the old pointer is not released here.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IDataArray_float* Arg)
        {
            // No other field depends on the old pointer, so a single assignment is enough to move
            // every later call to the new object.
            Reference = Arg;
        }
        /// <summary>
        /// A fresh list is built on every call. Its order must match the order in which the
        /// matching public method boxes its arguments.
        /// </summary>
        private List<String> SetEvaluationType0_Signature()
        {
            List<String> Ret = new List<String>();
            // Evaluation type is a native enum from IMeasData.
            Ret.Add("CalteVik::IMeasData::ParameterEvaluation");
            return Ret;
        }

        private List<String> SetCount1_Signature()
        {
            List<String> Ret = new List<String>();
            // The count is paired with a bool flag, in that order.
            Ret.Add("unsigned int");
            Ret.Add("bool");
            return Ret;
        }

        /// <summary>
        /// An empty list for a getter. The result type goes to CallNative on its own as
        /// typeof(UInt32) with "unsigned int".
        /// </summary>
        private List<String> GetCount2_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetRingbufferMode3_Signature()
        {
            List<String> Ret = new List<String>();
            // Ring-buffer mode is a single bool switch.
            Ret.Add("bool");
            return Ret;
        }

        private List<String> GetRingbufferMode4_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetRingbufferCapacity5_Signature()
        {
            List<String> Ret = new List<String>();
            // Capacity is an unsigned int, so negative values cannot be expressed natively.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> GetRingbufferCapacity6_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetValue7_Signature()
        {
            List<String> Ret = new List<String>();
            // Index first, then the float value.
            Ret.Add("unsigned int");
            Ret.Add("float");
            return Ret;
        }

        /// <summary>
        /// Axis and scale types are native enums from ICoreTypes, named in full so CallNative gets
        /// the exact native type.
        /// </summary>
        private List<String> SetAxisType8_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::ICoreTypes::AxisType");
            return Ret;
        }

        private List<String> GetAxisType9_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetScaleType10_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::ICoreTypes::ScaleType");
            return Ret;
        }

        private List<String> GetScaleType11_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetNotANumberValue12_Signature()
        {
            List<String> Ret = new List<String>();
            // The marker value for missing data uses the array's element type, here float.
            Ret.Add("float");
            return Ret;
        }

        private List<String> GetNotANumberValue13_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetDataStartIndex14_Signature()
        {
            List<String> Ret = new List<String>();
            // Start index is unsigned, like the count and capacity.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> GetDataStartIndex15_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        /// <summary>
        /// Pointer form: a float[] is described as "float*" followed by the unsigned offset. No
        /// length entry is part of the list.
        /// </summary>
        private System.Collections.Generic.List<string> SetValues16_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("float*");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Shares the native name "SetValues" with the List overload. Only the signature list and
        /// the MethodInfo passed to CallNative differ between the two. For example, SetValues(ref
        /// data, 10) boxes { data, 10u }.
        /// </summary>
        public virtual unsafe void SetValues(ref float[] Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slot 0 is copied back, so the caller still holds the same array if CallNative leaves
            // the slot unchanged, or a replacement if CallNative swapped it.
            Values = (float[])__Args[0];
        }

        /// <summary>
        /// Vector form: a List&lt;float&gt; is described as a std::vector of floats.
        /// </summary>
        private System.Collections.Generic.List<string> SetValues17_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<float,std::allocator<float> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe void SetValues(ref List<float> Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The same write-back from slot 0 as the array form, typed as List<float>.
            Values = (List<float>)__Args[0];
        }

        /// <summary>
        /// Same pointer-plus-offset shape as SetValues, but it serves a native method with a
        /// different name.
        /// </summary>
        private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("float*");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// The wrapper only forwards the call. It keeps and changes no count of its own, so the
        /// adjustment happens on the native side.
        /// </summary>
        public virtual unsafe void SetValuesAndAdjustCount(ref float[] Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (float[])__Args[0];
        }

        private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<float,std::allocator<float> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe void SetValuesAndAdjustCount(ref List<float> Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (List<float>)__Args[0];
        }

        /// <summary>
        /// Appending carries no offset, so there is a single pointer entry.
        /// </summary>
        private System.Collections.Generic.List<string> AppendValues20_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("float*");
            return Signature;
        }

        /// <summary>
        /// Boxes only the array and reads it back afterwards, like the other array methods.
        /// </summary>
        public virtual unsafe void AppendValues(ref float[] Values)
        {
            object[] __Args = new object[] { Values };
            CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (float[])__Args[0];
        }

        private System.Collections.Generic.List<string> AppendValues21_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<float,std::allocator<float> >");
            return Signature;
        }

        /// <summary>
        /// The List overload of AppendValues; it and the array overload differ only in signature
        /// list and MethodInfo.
        /// </summary>
        public virtual unsafe void AppendValues(ref List<float> Values)
        {
            object[] __Args = new object[] { Values };
            CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (List<float>)__Args[0];
        }

        /// <summary>
        /// Any value returned by CallNative for a void method is ignored here.
        /// </summary>
        public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Arg1 and Arg2 are boxed in signature order, count first and flag second, with no checks
        /// by the wrapper.
        /// </summary>
        public virtual unsafe void SetCount(uint Arg1, bool Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The cast unboxes, so the result must be a boxed uint. Null or a boxed int would throw at
        /// this line.
        /// </summary>
        public virtual unsafe UInt32 GetCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }

        public virtual unsafe void SetRingbufferMode(bool Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetRingbufferMode", SetRingbufferMode3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetRingbufferMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRingbufferMode", GetRingbufferMode4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// UInt32 and uint are the same C# type, so a capacity like 4000000000 reaches the
        /// "unsigned int" slot unchanged.
        /// </summary>
        public virtual unsafe void SetRingbufferCapacity(UInt32 Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe UInt32 GetRingbufferCapacity()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }

        /// <summary>
        /// Index first, then value: SetValue(0, 2.5f) boxes { 0u, 2.5f }.
        /// </summary>
        public virtual unsafe void SetValue(UInt32 Arg1, float Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            CallNative(Reference, "SetValue", SetValue7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetAxisType(AxisType Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetAxisType", SetAxisType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxing to AxisType needs CallNative to return a boxed value of that enum type.
        /// </summary>
        public virtual unsafe AxisType GetAxisType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
            return (AxisType)__RetVal;
        }

        public virtual unsafe void SetScaleType(ScaleType Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetScaleType", SetScaleType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe ScaleType GetScaleType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
            return (ScaleType)__RetVal;
        }

        /// <summary>
        /// Boxed as float to match the "float" entry. Any float, including float.NaN, is forwarded
        /// without a check.
        /// </summary>
        public virtual unsafe void SetNotANumberValue(float Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Nothing is cached, so each call goes to the native object through CallNative again.
        /// </summary>
        public virtual unsafe float GetNotANumberValue()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
            return (float)__RetVal;
        }

        /// <summary>
        /// The start index is neither stored nor checked against the count here; the value goes
        /// straight to the native call.
        /// </summary>
        public virtual unsafe void SetDataStartIndex(UInt32 Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe UInt32 GetDataStartIndex()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }
    } // end of class CIDataArray_float

} // end of namespace DordeNia
