/*
 * Forwards calls on a native marker interface from managed code. Each public method boxes its
 * arguments into an object array in native parameter order and takes the native type names from
 * the matching private _Signature method. It passes both to the inherited CallNative, together
 * with the stored Reference pointer, the native method name, its own MethodInfo and the managed
 * and native return types, then copies any ref arguments back out of the same array by index and
 * casts the returned object. Reference is set by one of the three constructors or by
 * SetIFReference, and no method here checks it for null before the call.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for IMarkerExt unit and objects.
    /// </summary>
    public class CIMarkerExt : CWrapperHelper, IMarkerExt
    {
        #region -------------------------Public-----------------------------

        #region Constructors and Destructor

        /// <summary>
        /// CIMarkerExt constructor.
        /// </summary>
        public CIMarkerExt()
        {
            // Leaves Reference null until SetIFReference supplies an interface.
            // CSmartPtr_CMarkerExt_IMarkerExt declares no constructor, so it runs this one.
            unsafe
            {
                // Pointer-typed fields such as Reference can only be assigned inside an unsafe
                // context, which is why the assignment sits in these blocks.
                unsafe
        {
                    // The flag starts false so that an exception thrown in the try block leaves it
                    // false when the finally block tests it.
                    bool fail = false;

                    // This is a try/finally with no catch, so an exception still leaves the
                    // constructor after the cleanup in finally has run.
                    try
                    {
                        Reference = null;
                        fail = true;
                    }
                    finally
                    {
                        // The flag is set right after the assignment, so Dispose(true) runs only
                        // when the assignment throws.
                        if (!fail) this.Dispose(true);
                    }
                }
            }
        }

        /// <summary>
        /// CIMarkerExt constructor.
        /// </summary>
        /// <param name="Arg">IntPtr pointer to CIMarkerExt.</param>
        public CIMarkerExt(IntPtr Arg)
        {
            // The caller must pass the address of a native IMarkerExt. ToPointer only reinterprets
            // the value, so nothing here checks what it points at.
            unsafe
            {
                bool fail = false;

                // This is the same guard as in the parameterless constructor: fail becomes true
                // only once the pointer has been stored.
                try
                {
                    // IntPtr.Zero gives a null Reference, matching the parameterless constructor.
                    Reference = (CalteVik.IMarkerExt*)Arg.ToPointer();
                    fail = true;
                }
                finally
                {
                    // On the failure path the wrapper is disposed before the exception leaves the
                    // constructor, so the caller never receives this object.
                    if (!fail) this.Dispose(true);
                }
            }
        }

        /// <summary>
        /// CIMarkerExt constructor.
        /// </summary>
        /// <param name="Arg">Pointer to CIMarkerExt.</param>
        unsafe public CIMarkerExt(CalteVik.IMarkerExt* Arg)
        {
            // This overload takes a typed pointer directly, so no IntPtr conversion is needed, and
            // it can only be called from unsafe code.
            unsafe
            {
                bool fail = false;

                try
                {

                    // The pointer is stored as given, with no null check.
                    Reference = Arg;
                    fail = true;
                }
                finally
                {
                    // As in the other two constructors, this runs only when the assignment above
                    // did not complete.
                    if (!fail) this.Dispose(true);
                }
            }
        }

        #endregion

        /// <summary>
        /// Sets reference to IFoundation object.
        /// </summary>
        unsafe public void SetIFReference(CalteVik.IMarkerExt* Arg)
        {
            // This replaces the pointer only. The previous interface is neither disposed nor
            // released here.
            Reference = Arg;
        }

        /// <summary>
        /// Pointer to underlying IMarkerExt interface.
        /// </summary>
        unsafe public CalteVik.IMarkerExt* Reference;

        #endregion
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Each list gives the native parameter types in parameter order, and an empty list means
        /// no parameters. The number suffix follows declaration order.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            // A new list is built on every call, so changes made to one returned list cannot show
            // up in the lists later calls return.
            return new List<string>() {

                };
        }

        private List<string> ContextGroup1_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> DisplayObject2_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> HotSpotObject3_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> SetNeedsRefTrace4_Signature()
        {
            // The single bool matches the one argument that SetNeedsRefTrace packs into its array.
            return new List<string>() {
                    "bool"
                };
        }

        private List<string> GetNeedsRefTrace5_Signature()
        {
            // This list is empty, so the getter takes no parameters, unlike its setter's single
            // bool.
            return new List<string>() {

                };
        }

        /// <summary>
        /// SetReferencedTrace and SetAdditionalHSObject each take a single char*. Their getters
        /// take nothing.
        /// </summary>
        private List<string> SetReferencedTrace6_Signature()
        {
            // char* here pairs with a managed string argument, and turning one into the other is
            // left to CallNative.
            return new List<string>() {
                    "char*"
                };
        }

        private List<string> GetReferencedTrace7_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// There are three bool flags here, and GetTakeColorsFromRefTrace lists the same three
        /// types.
        /// </summary>
        private List<string> SetTakeColorsFromRefTrace8_Signature()
        {
            // The order is symbol, text, line, matching the parameters of
            // SetTakeColorsFromRefTrace and the array it builds.
            return new List<string>() {
                    "bool",
                    "bool",
                    "bool"
                };
        }

        private List<string> GetTakeColorsFromRefTrace9_Signature()
        {
            // These entries are plain bool with no reference marker, so the getter's outputs reach
            // the caller only through the array slots that are read after the call.
            return new List<string>() {
                    "bool",
                    "bool",
                    "bool"
                };
        }

        /// <summary>
        /// The getter lists the same two bools as this setter. The same holds for the
        /// editable-values pair.
        /// </summary>
        private List<string> SetTakeValuesFromRefTrace10_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool"
                };
        }

        private List<string> GetTakeValuesFromRefTrace11_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool"
                };
        }

        /// <summary>
        /// The YY mode uses an enum declared on IDisplayObject, not one declared on IMarkerExt.
        /// </summary>
        private List<string> SetMarkerYYMode12_Signature()
        {
            return new List<string>() {
                    "CalteVik::IDisplayObject::GetNearestYYMode"
                };
        }

        private List<string> GetMarkerYYMode13_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> SetEditableValues14_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool"
                };
        }

        private List<string> GetEditableValues15_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool"
                };
        }

        private List<string> SetAdditionalHSObject16_Signature()
        {
            return new List<string>() {
                    "char*"
                };
        }

        private List<string> GetAdditionalHSObject17_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// The direction enum is declared on ICoreTypes.
        /// </summary>
        private List<string> SetMoveHandleDirection18_Signature()
        {
            return new List<string>() {
                    "CalteVik::ICoreTypes::MoveHandleDirection"
                };
        }

        private List<string> GetMoveHandleDirection19_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> DoUpdateDataDependencies20_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// This takes two doubles, and GetXLimits lists the same pair.
        /// </summary>
        private List<string> SetXLimits21_Signature()
        {
            return new List<string>() {
                    "double",
                    "double"
                };
        }

        private List<string> GetXLimits22_Signature()
        {
            return new List<string>() {
                    "double",
                    "double"
                };
        }

        private List<string> SetRefTraceSortMethod23_Signature()
        {
            return new List<string>() {
                    "CalteVik::IMarkerExt::RefTraceSortMethod"
                };
        }

        private List<string> GetRefTraceSortMethod24_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> SetCursorMoveMode25_Signature()
        {
            return new List<string>() {
                    "CalteVik::IMarkerExt::CursorMoveMode"
                };
        }

        private List<string> GetCursorMoveMode26_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// The mouse mode also uses an IDisplayObject enum, while the sort and cursor modes above
        /// use enums declared on IMarkerExt.
        /// </summary>
        private List<string> SetMouseMoveMode27_Signature()
        {
            return new List<string>() {
                    "CalteVik::IDisplayObject::GetNearestMouseMode"
                };
        }

        private List<string> GetMouseMoveMode28_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// An int comes before the keyboard event, key and modifier key enums. The types are listed
        /// in native parameter order.
        /// </summary>
        private List<string> DoKeyEvent29_Signature()
        {
            return new List<string>() {
                    "int",
                    "CalteVik::IInputDeviceEventHandling::KeyboardEvent",
                    "CalteVik::IInputDeviceEventHandling::Key",
                    "CalteVik::IInputDeviceEventHandling::ModifierKey"
                };
        }

        #endregion

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            // The empty array matches the empty list from BaseObject0_Signature. In every method
            // of this class the argument count equals the length of its signature list.
            object[] __Args = new object[] { };
            // GetCurrentMethod hands CallNative this method's MethodInfo. The last two type
            // arguments say the native call returns a CSmartPtr by value and that the result
            // should come back as the managed CSmartPtr_CBaseObject_IBaseObject wrapper.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            // A reference-type cast lets null through as null and throws InvalidCastException if
            // CallNative returned some other type.
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            // This follows the same pattern as BaseObject. Only the method name, the signature
            // method and the smart pointer type strings differ.
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            // This returns the CDisplayObject smart pointer type that
            // CIChartDisplaySupplierCallback.DoDisplayObjectEditEnable takes by ref.
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CHotSpotObject_IHotSpotObject HotSpotObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "HotSpotObject", HotSpotObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotObject_IHotSpotObject), "CalteVik::CSmartPtr<CalteVik::CHotSpotObject,CalteVik::IHotSpotObject>", __Args);
            return (CSmartPtr_CHotSpotObject_IHotSpotObject)__RetVal;
        }

        public virtual unsafe void SetNeedsRefTrace(bool bNeedsRefTrace)
        {
            object[] __Args = new object[] { bNeedsRefTrace };
            // The bool is boxed into the array. A void native return is requested, so nothing is
            // read back afterwards.
            CallNative(Reference, "SetNeedsRefTrace", SetNeedsRefTrace4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetNeedsRefTrace()
        {
            object[] __Args = new object[] { };
            // Unboxing to bool works only if CallNative returns a boxed bool, and anything else
            // makes the cast throw. The same holds for every bool-returning method below.
            object __RetVal = CallNative(Reference, "GetNeedsRefTrace", GetNeedsRefTrace5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetReferencedTrace(string cTraceId)
        {
            object[] __Args = new object[] { cTraceId };
            // The bool result is passed straight back. What true or false means is decided on the
            // native side.
            object __RetVal = CallNative(Reference, "SetReferencedTrace", SetReferencedTrace6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetReferencedTrace()
        {
            object[] __Args = new object[] { };
            // The native char* result is requested as a managed string, and a null result casts to
            // a null string.
            object __RetVal = CallNative(Reference, "GetReferencedTrace", GetReferencedTrace7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetTakeColorsFromRefTrace(bool bAdaptSymbolColor, bool bAdaptTextColor, bool bAdaptLineColor)
        {
            object[] __Args = new object[] { bAdaptSymbolColor, bAdaptTextColor, bAdaptLineColor };
            CallNative(Reference, "SetTakeColorsFromRefTrace", SetTakeColorsFromRefTrace8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetTakeColorsFromRefTrace(ref bool bAdaptSymbolColor, ref bool bAdaptTextColor, ref bool bAdaptLineColor)
        {
            // The current values of the ref arguments go into the array too, so a slot CallNative
            // leaves unchanged hands the caller's own value back.
            object[] __Args = new object[] { bAdaptSymbolColor, bAdaptTextColor, bAdaptLineColor };
            CallNative(Reference, "GetTakeColorsFromRefTrace", GetTakeColorsFromRefTrace9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slots 0, 1 and 2 are copied back in parameter order. Each slot must still hold a
            // boxed bool, or its cast throws.
            bAdaptSymbolColor = (bool)__Args[0]; bAdaptTextColor = (bool)__Args[1]; bAdaptLineColor = (bool)__Args[2];
        }

        public virtual unsafe bool SetTakeValuesFromRefTrace(bool bFollowXPoints, bool bFollowYValues)
        {
            object[] __Args = new object[] { bFollowXPoints, bFollowYValues };
            // Unlike SetTakeColorsFromRefTrace, which returns void, this setter reports a bool
            // result from the native call.
            object __RetVal = CallNative(Reference, "SetTakeValuesFromRefTrace", SetTakeValuesFromRefTrace10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetTakeValuesFromRefTrace(ref bool bFollowXPoints, ref bool bFollowYValues)
        {
            object[] __Args = new object[] { bFollowXPoints, bFollowYValues };
            object __RetVal = CallNative(Reference, "GetTakeValuesFromRefTrace", GetTakeValuesFromRefTrace11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The flags are copied back before the result is returned, so the caller's variables
            // are updated even when the result is false.
            bFollowXPoints = (bool)__Args[0]; bFollowYValues = (bool)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe void SetMarkerYYMode(GetNearestYYMode eMarkerYYMode)
        {
            object[] __Args = new object[] { eMarkerYYMode };
            // The managed GetNearestYYMode value is boxed as it is, and matching it to the native
            // enum is left to CallNative.
            CallNative(Reference, "SetMarkerYYMode", SetMarkerYYMode12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe GetNearestYYMode GetMarkerYYMode()
        {
            object[] __Args = new object[] { };
            // The managed and native return types name the same enum that SetMarkerYYMode accepts,
            // so a value read here can be passed straight back to the setter.
            object __RetVal = CallNative(Reference, "GetMarkerYYMode", GetMarkerYYMode13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(GetNearestYYMode), "CalteVik::IDisplayObject::GetNearestYYMode", __Args);
            return (GetNearestYYMode)__RetVal;
        }

        public virtual unsafe void SetEditableValues(bool bEditableValScale0, bool bEditableValScale1)
        {
            object[] __Args = new object[] { bEditableValScale0, bEditableValScale1 };
            // The two flags go in slots 0 and 1, in the same order in which GetEditableValues
            // later copies them back.
            CallNative(Reference, "SetEditableValues", SetEditableValues14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetEditableValues(ref bool bEditableValScale0, ref bool bEditableValScale1)
        {
            object[] __Args = new object[] { bEditableValScale0, bEditableValScale1 };
            CallNative(Reference, "GetEditableValues", GetEditableValues15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // This is the same copy-back as in GetTakeColorsFromRefTrace, here for the two scale
            // flags in slots 0 and 1.
            bEditableValScale0 = (bool)__Args[0]; bEditableValScale1 = (bool)__Args[1];
        }

        public virtual unsafe bool SetAdditionalHSObject(string cHSObjectId)
        {
            object[] __Args = new object[] { cHSObjectId };
            // The id string is passed as char*, and the bool result comes straight from the native
            // call.
            object __RetVal = CallNative(Reference, "SetAdditionalHSObject", SetAdditionalHSObject16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetAdditionalHSObject()
        {
            object[] __Args = new object[] { };
            // As with GetReferencedTrace, a null char* result comes back as a null string rather
            // than an empty one.
            object __RetVal = CallNative(Reference, "GetAdditionalHSObject", GetAdditionalHSObject17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetMoveHandleDirection(MoveHandleDirection eMoveHandleDirection)
        {
            object[] __Args = new object[] { eMoveHandleDirection };
            CallNative(Reference, "SetMoveHandleDirection", SetMoveHandleDirection18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe MoveHandleDirection GetMoveHandleDirection()
        {
            object[] __Args = new object[] { };
            // The native return type string names the ICoreTypes enum, matching the type in the
            // setter's signature list.
            object __RetVal = CallNative(Reference, "GetMoveHandleDirection", GetMoveHandleDirection19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(MoveHandleDirection), "CalteVik::ICoreTypes::MoveHandleDirection", __Args);
            return (MoveHandleDirection)__RetVal;
        }

        public virtual unsafe bool DoUpdateDataDependencies()
        {
            object[] __Args = new object[] { };
            // This takes no arguments, and its bool result is passed straight back to the caller.
            object __RetVal = CallNative(Reference, "DoUpdateDataDependencies", DoUpdateDataDependencies20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetXLimits(double dXLimitMin, double dXLimitMax)
        {
            object[] __Args = new object[] { dXLimitMin, dXLimitMax };
            // The minimum goes in slot 0 and the maximum in slot 1, and their order is not checked
            // here.
            CallNative(Reference, "SetXLimits", SetXLimits21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetXLimits(ref double dXLimitMin, ref double dXLimitMax)
        {
            object[] __Args = new object[] { dXLimitMin, dXLimitMax };
            CallNative(Reference, "GetXLimits", GetXLimits22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The limits come back in the same slot order. This getter returns void, so there is
            // no success flag to test.
            dXLimitMin = (double)__Args[0]; dXLimitMax = (double)__Args[1];
        }

        public virtual unsafe void SetRefTraceSortMethod(RefTraceSortMethod eRefTraceSortMethod)
        {
            object[] __Args = new object[] { eRefTraceSortMethod };
            // The sort method and cursor mode pairs use enums declared on IMarkerExt, boxed and
            // passed like the other enum setters.
            CallNative(Reference, "SetRefTraceSortMethod", SetRefTraceSortMethod23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe RefTraceSortMethod GetRefTraceSortMethod()
        {
            object[] __Args = new object[] { };
            // The enum result is unboxed from the object CallNative returns, like the other enum
            // getters.
            object __RetVal = CallNative(Reference, "GetRefTraceSortMethod", GetRefTraceSortMethod24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(RefTraceSortMethod), "CalteVik::IMarkerExt::RefTraceSortMethod", __Args);
            return (RefTraceSortMethod)__RetVal;
        }

        public virtual unsafe void SetCursorMoveMode(CursorMoveMode eCursorMoveMode)
        {
            object[] __Args = new object[] { eCursorMoveMode };
            CallNative(Reference, "SetCursorMoveMode", SetCursorMoveMode25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe CursorMoveMode GetCursorMoveMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCursorMoveMode", GetCursorMoveMode26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CursorMoveMode), "CalteVik::IMarkerExt::CursorMoveMode", __Args);
            return (CursorMoveMode)__RetVal;
        }

        public virtual unsafe void SetMouseMoveMode(GetNearestMouseMode eMouseMoveMode)
        {
            object[] __Args = new object[] { eMouseMoveMode };
            CallNative(Reference, "SetMouseMoveMode", SetMouseMoveMode27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe GetNearestMouseMode GetMouseMoveMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetMouseMoveMode", GetMouseMoveMode28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(GetNearestMouseMode), "CalteVik::IDisplayObject::GetNearestMouseMode", __Args);
            return (GetNearestMouseMode)__RetVal;
        }

        public virtual unsafe bool DoKeyEvent(int iIndex, KeyboardEvent eKeyEvent, Key eKey, ModifierKey eModifierKey)
        {
            // None of the key arguments is passed by ref, so nothing is read back from the array
            // after the call.
            object[] __Args = new object[] { iIndex, eKeyEvent, eKey, eModifierKey };
            object __RetVal = CallNative(Reference, "DoKeyEvent", DoKeyEvent29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }
    }
}
