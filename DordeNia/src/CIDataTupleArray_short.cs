/*
 * Wraps a native array of short-valued data tuples behind the IDataTupleArray_short interface.
 * Every operation goes through the inherited CallNative helper together with the stored Reference,
 * the operation name, a native parameter-type list, the wrapper's own MethodBase and the expected
 * return types. The scalar setters and getters take their inputs by value, so nothing is copied
 * back from the argument array for them. The bulk SetValues, SetValuesAndAdjustCount and
 * AppendValues wrappers take ref arrays or lists and copy slot 0 back after the call. Each bulk
 * operation has a short[] overload sent as short* and a List<short> overload sent as
 * CMemoryPointer<short>, both under one native name.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using CalteVik;

namespace DordeNia {
    /// <summary>
    /// Handle for a native array of short-valued data pairs. It follows the same constructor and
    /// Reference pattern as CI2DRenderEngine, with the native type CalteVik.bu.
    /// </summary>
    public class CIDataTupleArray_short : CWrapperHelper , IDataTupleArray_short {

        /// <summary>
        /// Native address handed unchanged to every CallNative call below. It is null after the
        /// default constructor and is replaced in place by SetIFReference.
        /// </summary>
        public unsafe CalteVik.bu* Reference;

        /* Default Constructor */
        unsafe public CIDataTupleArray_short(){
            try {
                Reference = null;
            }
            catch(Exception){
                // Dispose comes from CWrapperHelper and runs before the bare throw passes the
                // exception on, as in the other two constructors.
                Dispose();
                throw;
            }
        }
        
        /* Construct from reference (Pointer to native instance) */
        unsafe public CIDataTupleArray_short(System.IntPtr Arg){
            try {
                // ToPointer does no validation. IntPtr.Zero gives a null Reference, and any other
                // value is stored unchecked.
                Reference = (CalteVik.bu*) Arg.ToPointer();
            }
            catch(Exception){
                Dispose();
                throw;
            }
        }
            
        /* Construct from reference (Pointer to native instance) */
        unsafe public CIDataTupleArray_short(CalteVik.bu* Arg){
            try {
                // The pointer is copied with no null check, so a null argument yields the same
                // state as the default constructor.
                Reference = Arg;
            }
            catch(Exception){
                Dispose();
                throw;
            }
        }
        /// <summary>
        /// Overwrites the stored address. The previous pointer is dropped and nothing is released.
        /// </summary>
        unsafe public void SetIFReference(CalteVik.bu* Arg){
            // Wrappers read Reference at call time, so the new address applies from the next call.
            Reference = Arg;
        }
        /// <summary>
        /// Suffixes run 0 through 15 in operation order. An empty list means the native call takes
        /// no arguments.
        /// </summary>
        List<string> SetEvaluationType0_Signature() {
            List<string> l = new List<string>();
                // SetEvaluationType passes its ParameterEvaluation by value, so this is its only
                // entry and nothing is read back.
                l.Add("CalteVik::IMeasData::ParameterEvaluation");
            return l;
        }
        /// <summary>
        /// The count is unsigned on the native side, so a negative managed value has no valid
        /// representation here.
        /// </summary>
        List<string> SetCount1_Signature() {
            List<string> l = new List<string>();
                // A caller holding an int must cast it to uint first, and in unchecked code
                // (uint)-1 becomes 4294967295, the value this entry would then carry.
                l.Add("unsigned int");
                // The bool follows the count and is Arg2 of SetCount.
                l.Add("bool");
            return l;
        }
        /// <summary>
        /// Getters with empty lists pair with empty __Args arrays and return a value unboxed from
        /// the CallNative result.
        /// </summary>
        List<string> GetCount2_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> SetRingbufferMode3_Signature() {
            List<string> l = new List<string>();
                // The single bool is Arg1 of SetRingbufferMode, and GetRingbufferMode returns a
                // bool of the same kind.
                l.Add("bool");
            return l;
        }
        List<string> GetRingbufferMode4_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> SetRingbufferCapacity5_Signature() {
            List<string> l = new List<string>();
                l.Add("unsigned int");
            return l;
        }
        List<string> GetRingbufferCapacity6_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        /// <summary>
        /// Writes one pair: an unsigned index, then two short values. Each value is limited to
        /// -32768 through 32767.
        /// </summary>
        List<string> SetTuple7_Signature() {
            List<string> l = new List<string>();
                // Arg1 of SetTuple fills this unsigned index slot, and Arg2 and Arg3 fill the two
                // shorts in that order.
                l.Add("unsigned int");
                l.Add("short");
                l.Add("short");
            return l;
        }
        /// <summary>
        /// Axis and scale settings take a signed int selector in both the setter and the getter.
        /// </summary>
        List<string> SetAxisType8_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
                // The int selector comes first, then the AxisType, and GetAxisType9 repeats the
                // selector alone.
                l.Add("CalteVik::ICoreTypes::AxisType");
            return l;
        }
        List<string> GetAxisType9_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
            return l;
        }
        List<string> SetScaleType10_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
                l.Add("CalteVik::ICoreTypes::ScaleType");
            return l;
        }
        List<string> GetScaleType11_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
            return l;
        }
        /// <summary>
        /// The not-a-number marker is itself a short, so it uses up one of the 65536 values a pair
        /// element can hold.
        /// </summary>
        List<string> SetNotANumberValue12_Signature() {
            List<string> l = new List<string>();
                l.Add("short");
            return l;
        }
        List<string> GetNotANumberValue13_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> SetDataStartIndex14_Signature() {
            List<string> l = new List<string>();
                l.Add("unsigned int");
            return l;
        }
        List<string> GetDataStartIndex15_Signature(){
            List<string> l = new List<string>();
            return l;
        }

        /// <summary>
        /// Signatures 16 through 21 are private and sit beside their wrappers. They build the same
        /// kind of list, using fully qualified type names.
        /// </summary>
        private System.Collections.Generic.List<string> SetValues16_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            // short* pairs with the managed short[] overload of SetValues.
            Signature.Add("short*");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe void SetValues(ref short[] Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            // Both SetValues overloads pass the native name "SetValues", so the signature list and
            // the MethodBase from GetCurrentMethod are what differ between them.
            CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Only Values is ref, so uOffset in slot 1 is not read back. If slot 0 holds a
            // different array after the call, that array replaces the caller's.
            Values = (short[])__Args[0];
        }

        private System.Collections.Generic.List<string> SetValues17_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            // CMemoryPointer<short> pairs with the List<short> overload.
            Signature.Add("CalteVik::CMemoryPointer<short>");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe void SetValues(ref List<short> Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Same copy-back as the array overload, applied to the List<short> reference.
            Values = (List<short>)__Args[0];
        }

        private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            // Same entries as SetValues16, so the name "SetValuesAndAdjustCount" is what separates
            // the two requests.
            Signature.Add("short*");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe void SetValuesAndAdjustCount(ref short[] Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (short[])__Args[0];
        }

        private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::CMemoryPointer<short>");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe void SetValuesAndAdjustCount(ref List<short> Values, uint uOffset)
        {
            object[] __Args = new object[] { Values, uOffset };
            CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (List<short>)__Args[0];
        }

        private System.Collections.Generic.List<string> AppendValues20_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            // AppendValues takes no offset, so its signature lists hold a single entry and its
            // argument arrays a single slot.
            Signature.Add("short*");
            return Signature;
        }

        public virtual unsafe void AppendValues(ref short[] Values)
        {
            object[] __Args = new object[] { Values };
            CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (short[])__Args[0];
        }

        private System.Collections.Generic.List<string> AppendValues21_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::CMemoryPointer<short>");
            return Signature;
        }

        public virtual unsafe void AppendValues(ref List<short> Values)
        {
            object[] __Args = new object[] { Values };
            CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Values = (List<short>)__Args[0];
        }

        public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            // Scalar setters pass their arguments by value and ignore whatever the array holds
            // afterwards.
            CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetCount(uint Arg1, bool Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe uint GetCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            // (uint) unboxing needs a boxed uint here, so a null result throws
            // NullReferenceException and a boxed long throws InvalidCastException even when the
            // value would fit.
            return (uint)__RetVal;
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

        public virtual unsafe void SetRingbufferCapacity(uint Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe uint GetRingbufferCapacity()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe void SetTuple(uint Arg1, short Arg2, short Arg3)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3 };
            // The arguments are already uint and short, so any narrowing happens at the caller:
            // (short)40000 in unchecked code wraps to 40000 - 65536 = -25536 before it reaches
            // slot 1.
            CallNative(Reference, "SetTuple", SetTuple7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetAxisType(int Arg1, AxisType Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            CallNative(Reference, "SetAxisType", SetAxisType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe AxisType GetAxisType(int Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
            // The result is cast straight to AxisType, with no check of its value.
            return (AxisType)__RetVal;
        }

        public virtual unsafe void SetScaleType(int Arg1, ScaleType Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            CallNative(Reference, "SetScaleType", SetScaleType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe ScaleType GetScaleType(int Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
            return (ScaleType)__RetVal;
        }

        public virtual unsafe void SetNotANumberValue(short Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe short GetNotANumberValue()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(short), "short", __Args);
            // Unboxing as short needs a boxed short, and a null result throws
            // NullReferenceException.
            return (short)__RetVal;
        }

        public virtual unsafe void SetDataStartIndex(uint Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe uint GetDataStartIndex()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            // The last getter unboxes a uint under the same rules as GetCount.
            return (uint)__RetVal;
        }
    }
}
