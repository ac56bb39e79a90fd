/*
 * Exposes the members of a native marker interface as virtual C# methods that all route through
 * CallNative from the CWrapperHelper base. Each public method packs its arguments into an object
 * array in parameter order. It passes that array to CallNative with the wrapped Reference pointer,
 * the native member name, a parameter-type list from the matching _SignatureN helper, the current
 * MethodInfo, and the managed and native return types. Results come back boxed and are cast to the
 * declared return type. Methods with ref parameters read the same array again after the call.
 * Reference is the target of every call and can be set by a constructor or later by
 * SetIFReference.
 */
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
        /// <summary>
        /// The native object every wrapper method targets. It is public and may be null, and
        /// nothing in this class frees it.
        /// </summary>
        public unsafe CalteVik.I3DMarkerExt* Reference;
        public unsafe CI3DMarkerExt() {
            // If the body throws, the base is disposed in the finally block so a half-built
            // wrapper is not left undisposed. The flag stays false only on that path.
            var success = false;
            try {
                // Starts with no native object, so a later SetIFReference call is needed to give
                // the wrapper a target.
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
                // IntPtr.Zero becomes a null pointer here, which gives the same state as the
                // parameterless constructor.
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
                // The pointer is kept as given, with no copy of the native object, so two wrappers
                // built from one pointer act on the same native object.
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
            // A new list is built on each call, so a caller that changes a returned list cannot
            // affect later calls.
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
            // One entry per native parameter: SetNeedsRefTrace sends a single bool, matching its
            // one-element argument array.
            ParameterTypes.Add("bool");
            return ParameterTypes;
        }
        List<string> GetNeedsRefTrace5_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> SetReferencedTrace6_Signature() {
            var ParameterTypes = new List<string>();
            // A C# string argument is described with the native type char*, the same name
            // GetReferencedTrace uses for its return value.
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
            // As in SetReferencedTrace, the id string is described as char*.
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

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            // An empty array matches the empty list from BaseObject0_Signature. In every method
            // here, the argument count equals the length of the signature list it sends.
            object[] __Args = new object[] { };
            // GetCurrentMethod hands CallNative the MethodBase of this wrapper method. The two
            // type arguments give the managed type to return and the native template name it
            // stands for, and the name string must match the native member exactly.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            // The cast throws InvalidCastException if CallNative returns an object of another
            // type, while a null result passes through as null.
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_C3DHotSpotObject_I3DHotSpotObject sp3DHotSpotObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "sp3DHotSpotObject", sp3DHotSpotObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotObject_I3DHotSpotObject), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotObject,CalteVik::I3DHotSpotObject>", __Args);
            return (CSmartPtr_C3DHotSpotObject_I3DHotSpotObject)__RetVal;
        }

        public virtual unsafe void SetNeedsRefTrace(bool bNeedsRefTrace)
        {
            object[] __Args = new object[] { bNeedsRefTrace };
            // The result of CallNative is not read because the native method is declared void.
            CallNative(Reference, "SetNeedsRefTrace", SetNeedsRefTrace4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetNeedsRefTrace()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetNeedsRefTrace", GetNeedsRefTrace5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing to bool throws NullReferenceException if CallNative returns null, so a
            // missing result is never read as false.
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetReferencedTrace(string cTraceId)
        {
            // The string is boxed as given, so a null id reaches CallNative as a null array
            // element.
            object[] __Args = new object[] { cTraceId };
            object __RetVal = CallNative(Reference, "SetReferencedTrace", SetReferencedTrace6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetReferencedTrace()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetReferencedTrace", GetReferencedTrace7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            // If CallNative yields null, the cast keeps it null rather than turning it into an
            // empty string.
            return (string)__RetVal;
        }

        public virtual unsafe bool SetTakeValuesFromRefTrace(bool bFollowXPoints, bool bFollowYPoints, bool bFollowZValues)
        {
            object[] __Args = new object[] { bFollowXPoints, bFollowYPoints, bFollowZValues };
            object __RetVal = CallNative(Reference, "SetTakeValuesFromRefTrace", SetTakeValuesFromRefTrace8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetTakeValuesFromRefTrace(ref bool bFollowXPoints, ref bool bFollowYPoints, ref bool bFollowZValues)
        {
            // The array is seeded with the caller's current values. If CallNative leaves a slot
            // untouched, the copy-back restores that same value, so passing true, false, true with
            // no writes returns true, false, true.
            object[] __Args = new object[] { bFollowXPoints, bFollowYPoints, bFollowZValues };
            object __RetVal = CallNative(Reference, "GetTakeValuesFromRefTrace", GetTakeValuesFromRefTrace9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Indexes 0, 1 and 2 follow the parameter order, so X, Y and Z must keep that order in
            // the array, the copy-back and the signature.
            bFollowXPoints = (bool)__Args[0]; bFollowYPoints = (bool)__Args[1]; bFollowZValues = (bool)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe void SetMarkerZZMode(GetNearestYYMode eMarkerZZMode)
        {
            object[] __Args = new object[] { eMarkerZZMode };
            // The enum is boxed as its managed type, while the signature names the native type
            // scoped to IDisplayObject.
            CallNative(Reference, "SetMarkerZZMode", SetMarkerZZMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe GetNearestYYMode GetMarkerZZMode()
        {
            object[] __Args = new object[] { };
            // The native return name equals the setter's parameter string, so this reads the same
            // type that SetMarkerZZMode writes.
            object __RetVal = CallNative(Reference, "GetMarkerZZMode", GetMarkerZZMode11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(GetNearestYYMode), "CalteVik::IDisplayObject::GetNearestYYMode", __Args);
            return (GetNearestYYMode)__RetVal;
        }

        public virtual unsafe void SetMarkerNearestMouseMode(NearestMouseMode3D eMarkerNearestMouseMode)
        {
            object[] __Args = new object[] { eMarkerNearestMouseMode };
            CallNative(Reference, "SetMarkerNearestMouseMode", SetMarkerNearestMouseMode12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe NearestMouseMode3D GetMarkerNearestMouseMode()
        {
            object[] __Args = new object[] { };
            // Returns the enum scoped to I3DMarkerExt, the same native type that
            // SetMarkerNearestMouseMode takes.
            object __RetVal = CallNative(Reference, "GetMarkerNearestMouseMode", GetMarkerNearestMouseMode13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(NearestMouseMode3D), "CalteVik::I3DMarkerExt::NearestMouseMode3D", __Args);
            return (NearestMouseMode3D)__RetVal;
        }

        public virtual unsafe void SetEditableValues(bool bEditableValScale0, bool bEditableValScale1, bool bEditableValScale2)
        {
            object[] __Args = new object[] { bEditableValScale0, bEditableValScale1, bEditableValScale2 };
            CallNative(Reference, "SetEditableValues", SetEditableValues14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetEditableValues(ref bool bEditableValScale0, ref bool bEditableValScale1, ref bool bEditableValScale2)
        {
            // The flags are seeded from the caller, so any slot CallNative does not write comes
            // back with its input value.
            object[] __Args = new object[] { bEditableValScale0, bEditableValScale1, bEditableValScale2 };
            // The native method is void, so the three flags come back only through the argument
            // array.
            CallNative(Reference, "GetEditableValues", GetEditableValues15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slot order 0, 1, 2 maps to scales 0, 1, 2 and must stay aligned with
            // SetEditableValues.
            bEditableValScale0 = (bool)__Args[0]; bEditableValScale1 = (bool)__Args[1]; bEditableValScale2 = (bool)__Args[2];
        }

        public virtual unsafe bool SetAdditionalHSObject(string cHSObjectId)
        {
            object[] __Args = new object[] { cHSObjectId };
            object __RetVal = CallNative(Reference, "SetAdditionalHSObject", SetAdditionalHSObject16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetAdditionalHSObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAdditionalHSObject", GetAdditionalHSObject17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool DoUpdateDataDependencies()
        {
            object[] __Args = new object[] { };
            // No arguments are sent, and the bool result is the only output.
            object __RetVal = CallNative(Reference, "DoUpdateDataDependencies", DoUpdateDataDependencies18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetXYLimits(double dXLimitMin, double dXLimitMax, double dYLimitMin, double dYLimitMax)
        {
            // Arguments go in the order X minimum, X maximum, Y minimum, Y maximum. Nothing here
            // checks that a minimum lies below its maximum, so a pair such as 5 and 1 reaches the
            // native side unchanged.
            object[] __Args = new object[] { dXLimitMin, dXLimitMax, dYLimitMin, dYLimitMax };
            CallNative(Reference, "SetXYLimits", SetXYLimits19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetXYLimits(ref double dXLimitMin, ref double dXLimitMax, ref double dYLimitMin, ref double dYLimitMax)
        {
            // The caller's four values seed the array, so any limit CallNative does not write
            // keeps its input value.
            object[] __Args = new object[] { dXLimitMin, dXLimitMax, dYLimitMin, dYLimitMax };
            CallNative(Reference, "GetXYLimits", GetXYLimits20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Indexes 0 to 3 map back to the four parameters in order. If CallNative writes 0, 10,
            // -1, 1 into the array, the caller sees dXLimitMin 0, dXLimitMax 10, dYLimitMin -1 and
            // dYLimitMax 1.
            dXLimitMin = (double)__Args[0]; dXLimitMax = (double)__Args[1]; dYLimitMin = (double)__Args[2]; dYLimitMax = (double)__Args[3];
        }
    }
}
