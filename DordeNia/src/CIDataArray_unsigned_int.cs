/*
 * Lets managed code drive a native data array whose elements are unsigned ints. It holds one
 * pointer and forwards each operation through CallNative from CWrapperHelper. A public method
 * boxes its arguments in parameter order, pairs them with a list of native type names from a
 * private helper, and passes the native method name, the current MethodInfo and the return types.
 * It then reassigns ref arguments from the array and unboxes the result. Here the element type,
 * the offset, the index and the marker value all share the native type "unsigned int".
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
    /// Wraps a native unsigned int data array; its layout follows the float and double wrappers.
    /// </summary>
    public class CIDataArray_unsigned_int : CWrapperHelper, IDataArray_unsigned_int
    {

        /// <summary>
        /// Every forwarded call reads this pointer. Being public, it can be overwritten from
        /// outside as well as through SetIFReference.
        /// </summary>
        public unsafe CalteVik.IDataArray_unsigned_int* Reference;

        /// <summary>
        /// The base constructor runs before this body, so the finally block only covers a failure
        /// in the assignment that follows.
        /// </summary>
        public unsafe CIDataArray_unsigned_int():
            base()
        {
            // The finally block disposes the base only if the body threw.
            bool noexcept = false;
            try
            {
                // Detached by default with a null pointer.
                Reference = (CalteVik.IDataArray_unsigned_int*)0;
                noexcept = true;
            }
            finally
            {
                // A constructor that throws returns no object, so disposal must happen here or not
                // at all.
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// IntPtr.Zero results in a null pointer, the same as the parameterless constructor.
        /// </summary>
        public unsafe CIDataArray_unsigned_int(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // Reinterprets the address without any check.
                Reference = (CalteVik.IDataArray_unsigned_int*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// Stores the pointer as given. This class has no code that frees the object it points at.
        /// </summary>
        public unsafe CIDataArray_unsigned_int(CalteVik.IDataArray_unsigned_int* Arg):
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
        /// Overwrites the pointer; ownership of the old one is not handled here.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IDataArray_unsigned_int* Arg)
        {
            // The wrapper keeps no other data about the native object, so redirecting this field
            // is enough for later calls.
            Reference = Arg;
        }
        /// <summary>
        /// Like every helper here, it returns a new list on each call, in the order the public
        /// method boxes its arguments.
        /// </summary>
        private List<String> SetEvaluationType0_Signature()
        {
            // Evaluation type is a native IMeasData enum.
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::IMeasData::ParameterEvaluation");
            return Ret;
        }

        private List<String> SetCount1_Signature()
        {
            List<String> Ret = new List<String>();
            // Unsigned count, then a bool flag.
            Ret.Add("unsigned int");
            Ret.Add("bool");
            return Ret;
        }

        /// <summary>
        /// Parameterless getters return an empty list. The "unsigned int" result type is passed to
        /// CallNative separately.
        /// </summary>
        private List<String> GetCount2_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetRingbufferMode3_Signature()
        {
            List<String> Ret = new List<String>();
            // Ring-buffer mode is a bool.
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
            // Capacity is unsigned int.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> GetRingbufferCapacity6_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        /// <summary>
        /// Index and value share a type, so this list alone can't tell them apart. Only the order
        /// of the boxed arguments keeps them straight.
        /// </summary>
        private List<String> SetValue7_Signature()
        {
            List<String> Ret = new List<String>();
            // Both the index and the value are unsigned int; the first is the index.
            Ret.Add("unsigned int");
            Ret.Add("unsigned int");
            return Ret;
        }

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
            // The marker value is unsigned here too, so no real NaN exists; some integer value
            // must stand for missing data.
            Ret.Add("unsigned int");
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
            // Start index is unsigned.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> GetDataStartIndex15_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        /// <summary>
        /// Array form: "unsigned int*" for the elements, then "unsigned int" for the offset. The
        /// first entry is a pointer and the second a plain value, though both name the same base
        /// type.
        /// </summary>
        private System.Collections.Generic.List<string> SetValues16_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Values and uOffset both hold uint data, but only Values is an array. For example,
        /// SetValues(ref arr, 4) boxes { arr, 4u }, and the native name "SetValues" is shared with
        /// the List overload.
        /// </summary>
        public virtual unsafe void SetValues(ref UInt32[] Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slot 0 is read back, so if CallNative does not replace it, the caller keeps the same
            // array.
            Values = (UInt32[])__Args[0];
        }

        /// <summary>
        /// Vector form: a List&lt;UInt32&gt; is described as a std::vector of unsigned ints.
        /// </summary>
        private System.Collections.Generic.List<string> SetValues17_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe void SetValues(ref List<UInt32> Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Copies the possibly replaced list from slot 0 back to the caller.
            Values = (List<UInt32>)__Args[0];
        }

        private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Forwards under "SetValuesAndAdjustCount". The wrapper keeps no count, so any count
        /// change is native.
        /// </summary>
        public virtual unsafe void SetValuesAndAdjustCount(ref UInt32[] Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (UInt32[])__Args[0];
        }

        private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe void SetValuesAndAdjustCount(ref List<UInt32> Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (List<UInt32>)__Args[0];
        }

        /// <summary>
        /// No offset for appending, so the list has one entry.
        /// </summary>
        private System.Collections.Generic.List<string> AppendValues20_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int*");
            return Signature;
        }

        /// <summary>
        /// The array alone is boxed, then read back after the call.
        /// </summary>
        public virtual unsafe void AppendValues(ref UInt32[] Values)
        {
            object[] __Args = new object[] { Values };
            CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (UInt32[])__Args[0];
        }

        private System.Collections.Generic.List<string> AppendValues21_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
            return Signature;
        }

        /// <summary>
        /// The List overload, told apart from the array form only by its vector signature and its
        /// MethodInfo.
        /// </summary>
        public virtual unsafe void AppendValues(ref List<UInt32> Values)
        {
            object[] __Args = new object[] { Values };
            CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (List<UInt32>)__Args[0];
        }

        /// <summary>
        /// The result of CallNative is dropped, since the method is void.
        /// </summary>
        public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetCount(uint Arg1, bool Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The unboxing cast needs a boxed uint. Null or any other boxed type would throw here.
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
        /// A value above int.MaxValue, such as 3500000000, is kept as is because the parameter is
        /// already unsigned.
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
        /// Both parameters are UInt32, so swapping them still compiles. SetValue(2, 7) puts 2 in
        /// the index slot and 7 in the value slot, and only this order matches the signature.
        /// </summary>
        public virtual unsafe void SetValue(UInt32 Arg1, UInt32 Arg2)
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
        /// The result must be a boxed AxisType for this unboxing cast to succeed.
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
        /// Unsigned ints have no NaN, so the marker is just an ordinary uint. The wrapper passes
        /// any value from 0 to uint.MaxValue on without checking.
        /// </summary>
        public virtual unsafe void SetNotANumberValue(UInt32 Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxes a uint. Nothing is cached, so each call reaches the native object again.
        /// </summary>
        public virtual unsafe UInt32 GetNotANumberValue()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }

        public virtual unsafe void SetDataStartIndex(UInt32 Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The start index is read from the native object on every call and is not checked against
        /// GetCount.
        /// </summary>
        public virtual unsafe UInt32 GetDataStartIndex()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            return (UInt32)__RetVal;
        }
    } // end of class CIDataArray_unsigned_int

} // end of namespace DordeNia
