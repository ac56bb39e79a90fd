namespace DordeNia {
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using CalteVik;
    /// <summary>
    /// Wraps a native I3DMarkerExt pointer using the same construction and ownership rules as
    /// CIFacTripleData. The caller keeps ownership of the pointer, and null is a valid initial
    /// state.
    /// </summary>
    public class CI3DMarkerExt : CWrapperHelper, I3DMarkerExt {
        public unsafe CalteVik.I3DMarkerExt* Reference;
        public unsafe CI3DMarkerExt() {
            // If the body throws, the base is disposed in the finally block so a half-built
            // wrapper is not left undisposed. The flag stays false only on that path.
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
        /// No validation is done. The IntPtr must point to a live I3DMarkerExt for as long as this
        /// wrapper uses it.
        /// </summary>
        public unsafe CI3DMarkerExt(System.IntPtr Arg) {
            var success = false;
            try {
                this.Reference = (CalteVik.I3DMarkerExt*) Arg.ToPointer();
                success = true;
            }
            finally {
                if (!success) base.Dispose(true);
            }
        }
        public unsafe CI3DMarkerExt(CalteVik.I3DMarkerExt* Arg) {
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
        /// Overwrites the wrapped pointer and releases nothing. The caller must keep the old and
        /// new native objects alive as needed.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DMarkerExt* Arg) {
            this.Reference = Arg;
        }
        /// <summary>
        /// These four accessors take no parameters, so each has an empty list.
        /// </summary>
        List<string> BaseObject0_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> ContextGroup1_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> DisplayObject2_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> sp3DHotSpotObject3_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> SetNeedsRefTrace4_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("bool");
            return ParameterTypes;
        }
        List<string> GetNeedsRefTrace5_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> SetReferencedTrace6_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            return ParameterTypes;
        }
        List<string> GetReferencedTrace7_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> SetTakeValuesFromRefTrace8_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("bool");
            ParameterTypes.Add("bool");
            ParameterTypes.Add("bool");
            return ParameterTypes;
        }
        /// <summary>
        /// The getter lists the same three bool types as its setter. The native getter presumably
        /// returns values through these parameters, so the lists must stay in the same order.
        /// </summary>
        List<string> GetTakeValuesFromRefTrace9_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("bool");
            ParameterTypes.Add("bool");
            ParameterTypes.Add("bool");
            return ParameterTypes;
        }
        /// <summary>
        /// The parameter type comes from IDisplayObject rather than I3DMarkerExt. The string must
        /// match the native declaration exactly and must not be renamed to fit the method name.
        /// </summary>
        List<string> SetMarkerZZMode10_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::IDisplayObject::GetNearestYYMode");
            return ParameterTypes;
        }
        List<string> GetMarkerZZMode11_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        /// <summary>
        /// This mode enum is declared on I3DMarkerExt, unlike the one in SetMarkerZZMode.
        /// </summary>
        List<string> SetMarkerNearestMouseMode12_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::I3DMarkerExt::NearestMouseMode3D");
            return ParameterTypes;
        }
        List<string> GetMarkerNearestMouseMode13_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> SetEditableValues14_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("bool");
            ParameterTypes.Add("bool");
            ParameterTypes.Add("bool");
            return ParameterTypes;
        }
        /// <summary>
        /// Same three-bool layout as SetEditableValues. If one list changes, the other must change
        /// with it.
        /// </summary>
        List<string> GetEditableValues15_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("bool");
            ParameterTypes.Add("bool");
            ParameterTypes.Add("bool");
            return ParameterTypes;
        }
        List<string> SetAdditionalHSObject16_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            return ParameterTypes;
        }
        List<string> GetAdditionalHSObject17_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> DoUpdateDataDependencies18_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        /// <summary>
        /// Four doubles are passed in the native declaration order. Their pairing as minimum and
        /// maximum values is not encoded here.
        /// </summary>
        List<string> SetXYLimits19_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            return ParameterTypes;
        }
        /// <summary>
        /// Mirrors SetXYLimits. The four doubles follow the same order as the setter.
        /// </summary>
        List<string> GetXYLimits20_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            ParameterTypes.Add("double");
            return ParameterTypes;
        }
    }
}
