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
        public unsafe CalteVik.IFacTripleData* Reference;
        public unsafe CIFacTripleData() {
            // The success flag makes the finally block dispose the base only when the body throws
            // before completing. A normal return leaves the object alive.
            var success = false;
            try {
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
    }
}
