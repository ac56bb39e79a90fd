/*
 * Forwards the members of a native triple-data interface through CallNative on the wrapped
 * Reference pointer, and every call takes a FacTripleDataAxes value as its first argument. Each
 * public overload packs its arguments into an object array and picks the _SignatureN helper whose
 * type strings describe that exact native overload. It then passes the native name, the current
 * MethodInfo and the managed and native return types with that list. Overloads that share a name
 * are told apart by the signature list, so the list chosen in each method must match its managed
 * parameter types. Array and list overloads take their collection by ref and replace the caller's
 * variable with whatever is left in the argument array after the call.
 */
namespace DordeNia {
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using CalteVik;
    /// <summary>
    /// Wraps a native IFacTripleData pointer. The wrapper neither allocates nor frees the pointer,
    /// so the native object must outlive every use of this instance.
    /// </summary>
    public class CIFacTripleData : CWrapperHelper, IFacTripleData {
        /// <summary>
        /// The target pointer for every call. This class only stores and reads it and never frees
        /// it.
        /// </summary>
        public unsafe CalteVik.IFacTripleData* Reference;
        public unsafe CIFacTripleData() {
            // The success flag makes the finally block dispose the base only when the body throws
            // before completing. A normal return leaves the object alive.
            var success = false;
            try {
                // A null Reference is the starting state, and calls made before a pointer is set
                // still pass null to CallNative.
                this.Reference = null;
                success = true;
            }
            finally {
                if (!success) base.Dispose(true);
            }
        }
        /// <summary>
        /// The IntPtr is reinterpreted as an IFacTripleData pointer without any check. Passing a
        /// pointer to another type gives undefined behaviour on later calls.
        /// </summary>
        public unsafe CIFacTripleData(System.IntPtr Arg) {
            var success = false;
            try {
                // IntPtr.Zero becomes a null pointer, the same state the parameterless constructor
                // gives.
                this.Reference = (CalteVik.IFacTripleData*) Arg.ToPointer();
                success = true;
            }
            finally {
                if (!success) base.Dispose(true);
            }
        }
        public unsafe CIFacTripleData(CalteVik.IFacTripleData* Arg) {
            var success = false;
            try {
                // The pointer is kept as given, with no copy of the native object and no change of
                // ownership, so several wrappers can hold the same pointer.
                this.Reference = Arg;
                success = true;
            }
            finally {
                if (!success) base.Dispose(true);
            }
        }
        /// <summary>
        /// Replaces the wrapped pointer without releasing the old one. Ownership of both stays with
        /// the caller.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IFacTripleData* Arg) {
            this.Reference = Arg;
        }
        /// <summary>
        /// Each _Signature method lists the native parameter types of one overload, in declaration
        /// order. The numeric suffix keeps overloads with the same name apart.
        /// </summary>
        List<string> AppendTriple0_Signature() {
            var ParameterTypes = new List<string>();
            // The axis enum is the first entry in every signature list of this class, matching the
            // first argument of every public method.
            ParameterTypes.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            return ParameterTypes;
        }
        /// <summary>
        /// Overloads 0 to 2 differ only in the element type of the three values: double, float and
        /// short.
        /// </summary>
        List<string> AppendTriple1_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            ParameterTypes.Add("float");
            ParameterTypes.Add("float");
            ParameterTypes.Add("float");
            return ParameterTypes;
        }
        List<string> AppendTriple2_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            ParameterTypes.Add("short");
            ParameterTypes.Add("short");
            ParameterTypes.Add("short");
            return ParameterTypes;
        }
        /// <summary>
        /// The set overloads add an unsigned int ahead of the three values, taking the place of the
        /// append position.
        /// </summary>
        List<string> SetTriple3_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            // This entry matches the managed uint uIndex of SetTriple, which sits between the axis
            // and the three values.
            ParameterTypes.Add("unsigned int");
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            return ParameterTypes;
        }
        List<string> SetTriple4_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            ParameterTypes.Add("unsigned int");
            ParameterTypes.Add("float");
            ParameterTypes.Add("float");
            ParameterTypes.Add("float");
            return ParameterTypes;
        }
        List<string> SetTriple5_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            ParameterTypes.Add("unsigned int");
            ParameterTypes.Add("short");
            ParameterTypes.Add("short");
            ParameterTypes.Add("short");
            return ParameterTypes;
        }

        /// <summary>
        /// SetData6 lists the same types as AppendTriple0, so only the native name string passed
        /// with it tells the two calls apart.
        /// </summary>
        private System.Collections.Generic.List<string> SetData6_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            return Signature;
        }

        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, double dX, double dY, double dZ)
        {
            // Four boxed arguments in the same order as the four signature entries: axis, then X,
            // Y and Z.
            object[] __Args = new object[] { eTripleDataAxes, dX, dY, dZ };
            object __RetVal = CallNative(Reference, "SetData", SetData6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetData7_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            // Array overloads are described by a raw element pointer type, and the unsigned int
            // matches the managed uint uOffset.
            Signature.Add("short*");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, ref short[] Values, uint uOffset)
        {
            // The array goes into the argument array by reference, and uOffset is boxed as a uint
            // to match the unsigned int entry.
            object[] __Args = new object[] { eTripleDataAxes, Values, uOffset };
            object __RetVal = CallNative(Reference, "SetData", SetData7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Reassigns the caller's variable from slot 1. If CallNative leaves that slot alone
            // the caller keeps the same array, and if it stores an object of another type the cast
            // throws InvalidCastException.
            Values = (short[])__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetData8_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            // The short list overload uses the CMemoryPointer<short> type name, while the float
            // and double list overloads use std::vector, so the three list signatures are not
            // interchangeable.
            Signature.Add("CalteVik::CMemoryPointer<short>");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, ref List<short> Values, uint uOffset)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values, uOffset };
            object __RetVal = CallNative(Reference, "SetData", SetData8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Slot 1 is cast back to List<short>, so a null list passed in comes back as null
            // unless CallNative replaces it.
            Values = (List<short>)__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetData9_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("float*");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, ref float[] Values, uint uOffset)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values, uOffset };
            object __RetVal = CallNative(Reference, "SetData", SetData9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (float[])__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetData10_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            // The full template name, allocator argument and spacing included, forms the string
            // that distinguishes this overload from the float* array version.
            Signature.Add("std::vector<float,std::allocator<float> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, ref List<float> Values, uint uOffset)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values, uOffset };
            object __RetVal = CallNative(Reference, "SetData", SetData10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The copy-back follows the same rule as the array overloads: the caller's list is
            // kept unless slot 1 is replaced.
            Values = (List<float>)__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetData11_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("double*");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, ref double[] Values, uint uOffset)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values, uOffset };
            object __RetVal = CallNative(Reference, "SetData", SetData11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Slot 1 must still hold a double[] (or null) after the call, or the cast throws.
            Values = (double[])__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetData12_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("std::vector<double,std::allocator<double> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool SetData(FacTripleDataAxes eTripleDataAxes, ref List<double> Values, uint uOffset)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values, uOffset };
            object __RetVal = CallNative(Reference, "SetData", SetData12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Same copy-back as the other collection overloads, using the List<double> type.
            Values = (List<double>)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Append signatures drop the offset that the SetData collection overloads take, leaving
        /// only the axis and the collection.
        /// </summary>
        private System.Collections.Generic.List<string> AppendData13_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("short*");
            return Signature;
        }

        public virtual unsafe bool AppendData(FacTripleDataAxes eTripleDataAxes, ref short[] Values)
        {
            // Two arguments, matching the two entries in AppendData13_Signature.
            object[] __Args = new object[] { eTripleDataAxes, Values };
            object __RetVal = CallNative(Reference, "AppendData", AppendData13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The caller's array variable is replaced from slot 1, exactly as in SetData.
            Values = (short[])__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> AppendData14_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("CalteVik::CMemoryPointer<short>");
            return Signature;
        }

        public virtual unsafe bool AppendData(FacTripleDataAxes eTripleDataAxes, ref List<short> Values)
        {
            // The list is passed by reference and paired with the CMemoryPointer<short> signature,
            // not a std::vector one.
            object[] __Args = new object[] { eTripleDataAxes, Values };
            object __RetVal = CallNative(Reference, "AppendData", AppendData14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<short>)__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> AppendData15_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("float*");
            return Signature;
        }

        public virtual unsafe bool AppendData(FacTripleDataAxes eTripleDataAxes, ref float[] Values)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values };
            object __RetVal = CallNative(Reference, "AppendData", AppendData15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (float[])__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> AppendData16_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("std::vector<float,std::allocator<float> >");
            return Signature;
        }

        public virtual unsafe bool AppendData(FacTripleDataAxes eTripleDataAxes, ref List<float> Values)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values };
            object __RetVal = CallNative(Reference, "AppendData", AppendData16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<float>)__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> AppendData17_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("double*");
            return Signature;
        }

        public virtual unsafe bool AppendData(FacTripleDataAxes eTripleDataAxes, ref double[] Values)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values };
            // The double array overload pairs with the double* signature from AppendData17.
            object __RetVal = CallNative(Reference, "AppendData", AppendData17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (double[])__Args[1];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> AppendData18_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("CalteVik::IFacadeTypes::FacTripleDataAxes");
            Signature.Add("std::vector<double,std::allocator<double> >");
            return Signature;
        }

        public virtual unsafe bool AppendData(FacTripleDataAxes eTripleDataAxes, ref List<double> Values)
        {
            object[] __Args = new object[] { eTripleDataAxes, Values };
            object __RetVal = CallNative(Reference, "AppendData", AppendData18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<double>)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// C# overload resolution chooses among the short, float and double versions. Constant
        /// arguments such as 1, 2, 3 fit short and select this one, while int variables or a
        /// constant like 70000 select the float version and double values select the double one.
        /// </summary>
        public virtual unsafe bool AppendTriple(FacTripleDataAxes eTripleDataAxes, short value0, short value1, short value2)
        {
            object[] __Args = new object[] { eTripleDataAxes, value0, value1, value2 };
            // Uses AppendTriple2_Signature because the suffix follows the element type (0 double,
            // 1 float, 2 short), not the order of the overloads here. Pairing this method with
            // another suffix would describe a different native overload.
            object __RetVal = CallNative(Reference, "AppendTriple", AppendTriple2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool AppendTriple(FacTripleDataAxes eTripleDataAxes, float value0, float value1, float value2)
        {
            object[] __Args = new object[] { eTripleDataAxes, value0, value1, value2 };
            // The float version pairs with suffix 1.
            object __RetVal = CallNative(Reference, "AppendTriple", AppendTriple1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool AppendTriple(FacTripleDataAxes eTripleDataAxes, double value0, double value1, double value2)
        {
            object[] __Args = new object[] { eTripleDataAxes, value0, value1, value2 };
            // The double version pairs with suffix 0, whose entries are the same as SetData6 but
            // sent under the name AppendTriple.
            object __RetVal = CallNative(Reference, "AppendTriple", AppendTriple0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetTriple(FacTripleDataAxes eTripleDataAxes, uint uIndex, short value0, short value1, short value2)
        {
            // uIndex is boxed as a uint to match the unsigned int entry. Being unsigned, it cannot
            // carry a negative index, and a negative int constant does not compile here.
            object[] __Args = new object[] { eTripleDataAxes, uIndex, value0, value1, value2 };
            // SetTriple suffixes run 3 double, 4 float, 5 short, again in reverse of the order of
            // these overloads, so this short version uses 5.
            object __RetVal = CallNative(Reference, "SetTriple", SetTriple5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetTriple(FacTripleDataAxes eTripleDataAxes, uint uIndex, float value0, float value1, float value2)
        {
            object[] __Args = new object[] { eTripleDataAxes, uIndex, value0, value1, value2 };
            // The float version pairs with suffix 4, whose unsigned int entry sits second as in
            // the other SetTriple lists.
            object __RetVal = CallNative(Reference, "SetTriple", SetTriple4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetTriple(FacTripleDataAxes eTripleDataAxes, uint uIndex, double value0, double value1, double value2)
        {
            object[] __Args = new object[] { eTripleDataAxes, uIndex, value0, value1, value2 };
            // The double version pairs with suffix 3. Its five arguments match the five signature
            // entries in order: axis, index, then the three values.
            object __RetVal = CallNative(Reference, "SetTriple", SetTriple3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }
    }
}
