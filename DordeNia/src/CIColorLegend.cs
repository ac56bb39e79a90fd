/*
 * Exposes one native color legend to managed code through a wrapper that holds a raw pointer and
 * forwards every interface member through the inherited CallNative helper. Each public method
 * packs its arguments into an object array, then hands CallNative the stored pointer, the native
 * member name, a parameter-type list from its matching private *_Signature method, its own
 * reflected method, the managed and native return types, and the array. The result comes back as
 * object and is cast to the declared return type, and ref parameters are copied back out of the
 * array once the call returns. The pointer is the only state the methods share. Every forwarding
 * method reads it at call time, so rebinding it changes the target of all later calls.
 */
namespace DordeNia
{
    using System.Collections.Generic;
    
    /// <summary>
    /// Wraps a raw pointer to a native CalteVik::IColorLegend. Reference is never freed here, so the
    /// native object's lifetime must be managed by whoever supplied the pointer.
    /// </summary>
    public class CIColorLegend : CWrapperHelper, IColorLegend
    {
        /// <summary>
        /// Public and writable. Every constructor and SetIFReference overwrite it without releasing
        /// the previous value, so a replaced pointer is simply dropped.
        /// </summary>
        public unsafe CalteVik.IColorLegend* Reference;
        /// <summary>
        /// Leaves the wrapper unbound. Until SetIFReference or a direct write to Reference supplies
        /// a pointer, every forwarding method passes a null native object to CallNative.
        /// </summary>
        public unsafe CIColorLegend()
        {
            try
            {
                // Null marks the unbound state. None of the forwarding methods below checks for it
                // before calling CallNative.
                this.Reference = null;
            }
            catch
            {
                // If construction throws, the base is disposed before the exception is rethrown,
                // so the caller never receives a half-built wrapper.
                base.Dispose(true);
                // A bare throw rethrows the original exception object and keeps its stack trace,
                // so the caller sees the real failure and not one raised by the cleanup.
                throw;
            }
        }
        /// <summary>
        /// Takes the native legend as an IntPtr so that callers without unsafe code can create the
        /// wrapper.
        /// </summary>
        public unsafe CIColorLegend(System.IntPtr Arg)
        {
            try
            {
                // IntPtr.ToPointer does no validation. Any address, including IntPtr.Zero, becomes
                // the stored pointer, and a bad value only fails later when it is dereferenced.
                this.Reference = ((CalteVik.IColorLegend*)(Arg.ToPointer()));
            }
            catch
            {
                // Same order as the default constructor: the base is disposed first, then the
                // exception is rethrown to the caller.
                base.Dispose(true);
                throw;
            }
        }
        /// <summary>
        /// Overload for callers that already hold a typed pointer. It stores the address as is, so
        /// it matches the IntPtr overload without the ToPointer conversion.
        /// </summary>
        public unsafe CIColorLegend(CalteVik.IColorLegend* Arg)
        {
            try
            {
                // The pointer is stored without a null check, so passing null gives the same
                // unbound wrapper as the default constructor.
                this.Reference = Arg;
            }
            catch
            {
                base.Dispose(true);
                throw;
            }
        }
        /// <summary>
        /// Rebinds this wrapper to another native legend after construction. A null argument leaves
        /// the wrapper with no native object behind it.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IColorLegend* Arg)
        {
            // Bypasses the constructors' try/catch and disposes nothing. The new pointer is used
            // by the next forwarding call, because each one reads Reference when it runs.
            this.Reference = Arg;
        }
        /// <summary>
        /// Each *_Signature method returns a fresh list of native parameter type names, in
        /// declaration order, for the member it names. An empty list means the member takes no
        /// parameters. The numeric suffix keeps the names unique and gives a running index over the
        /// native interface members.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            // Entries 0 to 3 take no parameters and differ only in the smart-pointer type they
            // return. That type is named at the call site, not in this list.
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// No parameters are recorded for this entry, so its list is always empty.
        /// </summary>
        private List<string> ContextGroup1_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// The return type is never part of a signature list. CallNative receives it separately as
        /// a managed type and a native type name.
        /// </summary>
        private List<string> DisplayObject2_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Last of the four parameterless accessors. Numbering for the setter and getter pairs
        /// starts at 4.
        /// </summary>
        private List<string> LayoutableObject3_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Setters that take "char*" pass a narrow C string. The unit label setter at index 50
        /// takes a wide std::wstring instead, so the two must be marshalled differently.
        /// </summary>
        private List<string> SetColorPalette4_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        /// <summary>
        /// Getters at odd indexes take no parameters. Each one pairs with the setter one index
        /// below it, for example this one with SetColorPalette4.
        /// </summary>
        private List<string> GetColorPalette5_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetBarOrientation6_Signature()
        {
            List<string> Args = new List<string>();
            // The enum type is spelled with its full C++ scope, nested in IColorLegend. The name
            // must match the native declaration exactly.
            Args.Add("CalteVik::IColorLegend::LegendBarOrientation");
            return Args;
        }
        /// <summary>
        /// The enum type travels only in the setter's list. This getter instead passes the same
        /// nested enum name to CallNative as its native return type.
        /// </summary>
        private List<string> GetBarOrientation7_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetBarMinimumHeight8_Signature()
        {
            List<string> Args = new List<string>();
            // CQuantity is passed by value as one native type name. Its unit or layout is not
            // described here.
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> GetBarMinimumHeight9_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Seven setters share this single char* shape: 4, 10, 12, 28, 30, 32 and 44. On the
        /// managed side each takes one string and returns a bool.
        /// </summary>
        private List<string> SetBorderLineStyle10_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetBorderLineStyle11_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetGridLineStyle12_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetGridLineStyle13_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// A second nested enum of IColorLegend. Its name differs from LegendBarOrientation at
        /// entry 6, so the two lists must not be swapped.
        /// </summary>
        private List<string> SetGridMode14_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendBarGridMode");
            return Args;
        }
        private List<string> GetGridMode15_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetGridDivisionCount16_Signature()
        {
            List<string> Args = new List<string>();
            // Native unsigned int is 32 bits. A managed caller must not pass a negative value.
            Args.Add("unsigned int");
            return Args;
        }
        private List<string> GetGridDivisionCount17_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// A managed double and the native double are both 64-bit floating point, so the value
        /// needs no width change.
        /// </summary>
        private List<string> SetMinimumGridDivisionSpan18_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("double");
            return Args;
        }
        private List<string> GetMinimumGridDivisionSpan19_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Entries 8, 20, 22 and 46 take a single CQuantity. Their managed wrappers take it by ref
        /// and read it back after the call.
        /// </summary>
        private List<string> SetPreferredGridLineDistance20_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> GetPreferredGridLineDistance21_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetMinimumGridLineDistance22_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> GetMinimumGridLineDistance23_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Six setters take one bool: 24, 38, 40, 42, 48 and 52. Each pairs with a parameterless
        /// bool getter one index higher.
        /// </summary>
        private List<string> SetHideGridLinesWithoutLabel24_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetHideGridLinesWithoutLabel25_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// LegendLabelPosition is a different enum from LegendUnitLabelPosition at entry 56. In
        /// managed code they are distinct types and cannot be passed in place of each other.
        /// </summary>
        private List<string> SetLabelPosition26_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendLabelPosition");
            return Args;
        }
        private List<string> GetLabelPosition27_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetLabelFormatter28_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetLabelFormatter29_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetLabelFont30_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetLabelFont31_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetLabelStyle32_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetLabelStyle33_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// The native enum name here is reused by entry 58 for the unit label, so any rename must
        /// update both lists.
        /// </summary>
        private List<string> SetLabelOrientation34_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendLabelOrientation");
            return Args;
        }
        private List<string> GetLabelOrientation35_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Takes four CQuantity values. The order of the four entries must follow the native
        /// parameter order.
        /// </summary>
        private List<string> SetLabelExtendedBackground36_Signature()
        {
            // Entries are listed in the same left, top, right, bottom order in which the managed
            // wrapper places its four ref arguments in the argument array.
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        /// <summary>
        /// Unlike the other getters, this one lists four CQuantity parameters. The values are most
        /// likely returned through out-parameters rather than a return value, so a caller has to
        /// supply four slots.
        /// </summary>
        private List<string> GetLabelExtendedBackground37_Signature()
        {
            List<string> Args = new List<string>();
            // Four entries means CallNative is given four parameters, matching the four-slot array
            // built by GetLabelExtendedBackground.
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> SetLabelsVisible38_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetLabelsVisible39_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetBoundaryLabelsVisible40_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetBoundaryLabelsVisible41_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetTickLinesVisible42_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetTickLinesVisible43_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Tick line style follows the same char* setter pattern as the border and grid line styles
        /// at entries 10 and 12.
        /// </summary>
        private List<string> SetTickLineStyle44_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetTickLineStyle45_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Tick line length uses CQuantity, like the bar minimum height and grid line distances.
        /// </summary>
        private List<string> SetTickLineLength46_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> GetTickLineLength47_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetHideTickLinesWithoutLabels48_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetHideTickLinesWithoutLabels49_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetUnitLabelText50_Signature()
        {
            List<string> Args = new List<string>();
            // This is the fully expanded std::wstring type name, written as the native compiler
            // spells it, including the space before the closing '>'. Any matching against this
            // string must use it exactly.
            Args.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return Args;
        }
        private List<string> GetUnitLabelText51_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetUnitLabelVisible52_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetUnitLabelVisible53_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Alignment has its own nested enum, LegendUnitLabelAlignment, which is used by no other
        /// entry in this class.
        /// </summary>
        private List<string> SetUnitLabelAlignment54_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendUnitLabelAlignment");
            return Args;
        }
        private List<string> GetUnitLabelAlignment55_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Takes the unit-label position enum, not the LegendLabelPosition used by entry 26.
        /// </summary>
        private List<string> SetUnitLabelPosition56_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendUnitLabelPosition");
            return Args;
        }
        private List<string> GetUnitLabelPosition57_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Reuses LegendLabelOrientation, the same enum as SetLabelOrientation34, so unit labels
        /// and tick labels share one set of orientation values.
        /// </summary>
        private List<string> SetUnitLabelOrientation58_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendLabelOrientation");
            return Args;
        }
        /// <summary>
        /// Last entry, with index 59. Signature methods cover indexes 0 to 59 with no gaps, and
        /// each is called by exactly one public wrapper below.
        /// </summary>
        private List<string> GetUnitLabelOrientation59_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }

        /// <summary>
        /// Returns the legend seen as its base object. CallNative is told the fully spelled native
        /// smart-pointer template and the managed smart-pointer class to produce. The cast below
        /// returns null for a null result and throws InvalidCastException for an object of any
        /// other type.
        /// </summary>
        public virtual unsafe global::DordeNia.CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            // An empty array, not null, is passed for parameterless members, so CallNative always
            // receives an array whose length equals the number of signature entries.
            object[] __Args = new object[] { };
            // GetCurrentMethod returns this wrapper method itself, which gives CallNative its
            // managed parameter and return types. That lookup and the signature list are rebuilt
            // on every call.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (global::DordeNia.CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// Same pattern as BaseObject, with the context-group smart-pointer type as the expected
        /// result.
        /// </summary>
        public virtual unsafe global::DordeNia.CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (global::DordeNia.CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        /// <summary>
        /// Same pattern, with the display-object smart-pointer type named both as the managed class
        /// and as the native template.
        /// </summary>
        public virtual unsafe global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (global::DordeNia.CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        /// <summary>
        /// Same pattern, with the layoutable-object smart-pointer type. It is the last of the four
        /// accessors that return smart pointers.
        /// </summary>
        public virtual unsafe global::DordeNia.CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
            return (global::DordeNia.CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
        }

        /// <summary>
        /// The string is matched against the single char* entry of SetColorPalette4. A null pId is
        /// put into the array unchanged. The bool result is whatever CallNative returns for the
        /// native setter.
        /// </summary>
        public virtual unsafe bool SetColorPalette(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetColorPalette", SetColorPalette4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing to bool throws NullReferenceException if CallNative returns null, and
            // InvalidCastException if it returns any object other than a boxed bool.
            return (bool)__RetVal;
        }

        /// <summary>
        /// char* is given as the native return type. The cast to string yields null for a null
        /// result and throws InvalidCastException for any non-string object.
        /// </summary>
        public virtual unsafe string GetColorPalette()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetColorPalette", GetColorPalette5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// The enum value is boxed as its managed enum type. The signature supplies the nested
        /// native enum name it corresponds to.
        /// </summary>
        public virtual unsafe void SetBarOrientation(global::DordeNia.LegendBarOrientation eLegendBarOrientation)
        {
            object[] __Args = new object[] { eLegendBarOrientation };
            // The return value is discarded. typeof(void) together with the native name void tells
            // CallNative that no result is expected.
            CallNative(Reference, "SetBarOrientation", SetBarOrientation6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe global::DordeNia.LegendBarOrientation GetBarOrientation()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBarOrientation", GetBarOrientation7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.LegendBarOrientation), "CalteVik::IColorLegend::LegendBarOrientation", __Args);
            // The unbox succeeds for a boxed LegendBarOrientation or a boxed value of its
            // underlying integer type. A boxed value of any other type throws
            // InvalidCastException.
            return (global::DordeNia.LegendBarOrientation)__RetVal;
        }

        /// <summary>
        /// Takes the quantity by ref. The caller's variable is reassigned after the call with
        /// whatever CallNative leaves in array slot 0, even though this member is a setter.
        /// </summary>
        public virtual unsafe void SetBarMinimumHeight(ref global::DordeNia.CQuantity minHeight)
        {
            object[] __Args = new object[] { minHeight };
            CallNative(Reference, "SetBarMinimumHeight", SetBarMinimumHeight8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Reads back slot 0 after the call. If CallNative replaced the slot with an object of
            // another type, this cast throws and the caller's variable keeps its old value.
            minHeight = (global::DordeNia.CQuantity)__Args[0];
        }

        /// <summary>
        /// Unlike the ref setter, the getter returns the quantity directly, cast from the object
        /// CallNative returns.
        /// </summary>
        public virtual unsafe global::DordeNia.CQuantity GetBarMinimumHeight()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBarMinimumHeight", GetBarMinimumHeight9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CQuantity), "CalteVik::CQuantity", __Args);
            return (global::DordeNia.CQuantity)__RetVal;
        }

        /// <summary>
        /// Same shape as SetColorPalette: one string argument, a bool result and the same unboxing
        /// rules.
        /// </summary>
        public virtual unsafe bool SetBorderLineStyle(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetBorderLineStyle", SetBorderLineStyle10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Returns the border line style through the char* return path. A null result reaches the
        /// caller as null.
        /// </summary>
        public virtual unsafe string GetBorderLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBorderLineStyle", GetBorderLineStyle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Grid line style setter. It differs from the border version only in the member name and
        /// signature method.
        /// </summary>
        public virtual unsafe bool SetGridLineStyle(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetGridLineStyle", SetGridLineStyle12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetGridLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetGridLineStyle", GetGridLineStyle13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Boxes the grid-mode enum. The native name in signature 14 must match the enum declared
        /// on the native interface.
        /// </summary>
        public virtual unsafe void SetGridMode(global::DordeNia.LegendBarGridMode eLegendBarGridMode)
        {
            object[] __Args = new object[] { eLegendBarGridMode };
            CallNative(Reference, "SetGridMode", SetGridMode14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Same unboxing rules as GetBarOrientation, but for LegendBarGridMode.
        /// </summary>
        public virtual unsafe global::DordeNia.LegendBarGridMode GetGridMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetGridMode", GetGridMode15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.LegendBarGridMode), "CalteVik::IColorLegend::LegendBarGridMode", __Args);
            return (global::DordeNia.LegendBarGridMode)__RetVal;
        }

        /// <summary>
        /// A uint cannot be negative, so every value from 0 to 4294967295 is boxed and passed
        /// without sign conversion in this method.
        /// </summary>
        public virtual unsafe void SetGridDivisionCount(uint uGridDivisionCount)
        {
            object[] __Args = new object[] { uGridDivisionCount };
            CallNative(Reference, "SetGridDivisionCount", SetGridDivisionCount16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe uint GetGridDivisionCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetGridDivisionCount", GetGridDivisionCount17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        /// <summary>
        /// The double is boxed as is. NaN and infinities are not filtered here.
        /// </summary>
        public virtual unsafe void SetMinimumGridDivisionSpan(double dMinGridDivisionSpan)
        {
            object[] __Args = new object[] { dMinGridDivisionSpan };
            CallNative(Reference, "SetMinimumGridDivisionSpan", SetMinimumGridDivisionSpan18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe double GetMinimumGridDivisionSpan()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetMinimumGridDivisionSpan", GetMinimumGridDivisionSpan19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            // The result must be a boxed double. A boxed float or int would throw
            // InvalidCastException on this unbox.
            return (double)__RetVal;
        }

        /// <summary>
        /// Ref semantics as in SetBarMinimumHeight: the caller's quantity is overwritten from slot
        /// 0 after the call.
        /// </summary>
        public virtual unsafe void SetPreferredGridLineDistance(ref global::DordeNia.CQuantity prefLineDistance)
        {
            object[] __Args = new object[] { prefLineDistance };
            CallNative(Reference, "SetPreferredGridLineDistance", SetPreferredGridLineDistance20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            prefLineDistance = (global::DordeNia.CQuantity)__Args[0];
        }

        public virtual unsafe global::DordeNia.CQuantity GetPreferredGridLineDistance()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetPreferredGridLineDistance", GetPreferredGridLineDistance21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CQuantity), "CalteVik::CQuantity", __Args);
            return (global::DordeNia.CQuantity)__RetVal;
        }

        /// <summary>
        /// The minimum grid line distance uses the same copy-in, copy-back pattern, through
        /// signature 22.
        /// </summary>
        public virtual unsafe void SetMinimumGridLineDistance(ref global::DordeNia.CQuantity minLineDistance)
        {
            object[] __Args = new object[] { minLineDistance };
            CallNative(Reference, "SetMinimumGridLineDistance", SetMinimumGridLineDistance22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            minLineDistance = (global::DordeNia.CQuantity)__Args[0];
        }

        public virtual unsafe global::DordeNia.CQuantity GetMinimumGridLineDistance()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetMinimumGridLineDistance", GetMinimumGridLineDistance23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CQuantity), "CalteVik::CQuantity", __Args);
            return (global::DordeNia.CQuantity)__RetVal;
        }

        /// <summary>
        /// bHide is boxed as a managed bool and paired with the native bool entry of signature 24.
        /// </summary>
        public virtual unsafe void SetHideGridLinesWithoutLabel(bool bHide)
        {
            object[] __Args = new object[] { bHide };
            CallNative(Reference, "SetHideGridLinesWithoutLabel", SetHideGridLinesWithoutLabel24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetHideGridLinesWithoutLabel()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetHideGridLinesWithoutLabel", GetHideGridLinesWithoutLabel25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Boxes LegendLabelPosition for signature 26. Passing a value outside the enum's defined
        /// members is not rejected here.
        /// </summary>
        public virtual unsafe void SetLabelPosition(global::DordeNia.LegendLabelPosition eLegendLabelPosition)
        {
            object[] __Args = new object[] { eLegendLabelPosition };
            CallNative(Reference, "SetLabelPosition", SetLabelPosition26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe global::DordeNia.LegendLabelPosition GetLabelPosition()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLabelPosition", GetLabelPosition27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.LegendLabelPosition), "CalteVik::IColorLegend::LegendLabelPosition", __Args);
            return (global::DordeNia.LegendLabelPosition)__RetVal;
        }

        /// <summary>
        /// Label formatter setter with one char* argument. Its bool result follows the same
        /// unboxing rules as the other string setters.
        /// </summary>
        public virtual unsafe bool SetLabelFormatter(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetLabelFormatter", SetLabelFormatter28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetLabelFormatter()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLabelFormatter", GetLabelFormatter29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Label font setter. The string and bool handling is identical to SetLabelFormatter.
        /// </summary>
        public virtual unsafe bool SetLabelFont(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetLabelFont", SetLabelFont30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetLabelFont()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLabelFont", GetLabelFont31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Label style setter, with the same single string argument and bool result.
        /// </summary>
        public virtual unsafe bool SetLabelStyle(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetLabelStyle", SetLabelStyle32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetLabelStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLabelStyle", GetLabelStyle33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Tick label orientation. SetUnitLabelOrientation below passes the same managed enum type
        /// through another signature entry.
        /// </summary>
        public virtual unsafe void SetLabelOrientation(global::DordeNia.LegendLabelOrientation eLegendLabelOrientation)
        {
            object[] __Args = new object[] { eLegendLabelOrientation };
            CallNative(Reference, "SetLabelOrientation", SetLabelOrientation34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe global::DordeNia.LegendLabelOrientation GetLabelOrientation()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLabelOrientation", GetLabelOrientation35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.LegendLabelOrientation), "CalteVik::IColorLegend::LegendLabelOrientation", __Args);
            return (global::DordeNia.LegendLabelOrientation)__RetVal;
        }

        /// <summary>
        /// All four values go into one array in left, top, right, bottom order, and all four are
        /// copied back afterwards. Any of the caller's variables may change.
        /// </summary>
        public virtual unsafe void SetLabelExtendedBackground(ref global::DordeNia.CQuantity left, ref global::DordeNia.CQuantity top, ref global::DordeNia.CQuantity right, ref global::DordeNia.CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "SetLabelExtendedBackground", SetLabelExtendedBackground36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Copies back in index order. If one cast throws, the variables before it have already
            // been reassigned and the ones after it keep their old values.
            left = (global::DordeNia.CQuantity)__Args[0]; top = (global::DordeNia.CQuantity)__Args[1]; right = (global::DordeNia.CQuantity)__Args[2]; bottom = (global::DordeNia.CQuantity)__Args[3];
        }

        /// <summary>
        /// The caller's current four values are what enters the array. They are replaced by the
        /// slot contents only after CallNative returns, so the result depends on what CallNative
        /// writes back into each slot.
        /// </summary>
        public virtual unsafe void GetLabelExtendedBackground(ref global::DordeNia.CQuantity left, ref global::DordeNia.CQuantity top, ref global::DordeNia.CQuantity right, ref global::DordeNia.CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "GetLabelExtendedBackground", GetLabelExtendedBackground37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Same index-order copy-back as the setter, so a failing cast leaves left to right
            // partly updated.
            left = (global::DordeNia.CQuantity)__Args[0]; top = (global::DordeNia.CQuantity)__Args[1]; right = (global::DordeNia.CQuantity)__Args[2]; bottom = (global::DordeNia.CQuantity)__Args[3];
        }

        /// <summary>
        /// Turns all labels on or off through a bool setter. The two boundary-label methods below
        /// use a separate flag of their own.
        /// </summary>
        public virtual unsafe void SetLabelsVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetLabelsVisible", SetLabelsVisible38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetLabelsVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLabelsVisible", GetLabelsVisible39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Boundary label visibility goes through signature 40, separate from the general label
        /// flag at 38.
        /// </summary>
        public virtual unsafe void SetBoundaryLabelsVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetBoundaryLabelsVisible", SetBoundaryLabelsVisible40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetBoundaryLabelsVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBoundaryLabelsVisible", GetBoundaryLabelsVisible41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Tick line visibility. The style, length and hide-without-labels settings below are
        /// separate members.
        /// </summary>
        public virtual unsafe void SetTickLinesVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetTickLinesVisible", SetTickLinesVisible42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetTickLinesVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTickLinesVisible", GetTickLinesVisible43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Tick line style setter, with one string argument and a bool result like the other style
        /// setters.
        /// </summary>
        public virtual unsafe bool SetTickLineStyle(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetTickLineStyle", SetTickLineStyle44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTickLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTickLineStyle", GetTickLineStyle45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Ref quantity as with the other CQuantity setters, so the caller's variable is reassigned
        /// from slot 0.
        /// </summary>
        public virtual unsafe void SetTickLineLength(ref global::DordeNia.CQuantity tickLineLength)
        {
            object[] __Args = new object[] { tickLineLength };
            CallNative(Reference, "SetTickLineLength", SetTickLineLength46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            tickLineLength = (global::DordeNia.CQuantity)__Args[0];
        }

        public virtual unsafe global::DordeNia.CQuantity GetTickLineLength()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTickLineLength", GetTickLineLength47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.CQuantity), "CalteVik::CQuantity", __Args);
            return (global::DordeNia.CQuantity)__RetVal;
        }

        /// <summary>
        /// Hides tick lines that have no label. It mirrors SetHideGridLinesWithoutLabel, but for
        /// ticks.
        /// </summary>
        public virtual unsafe void SetHideTickLinesWithoutLabels(bool bHide)
        {
            object[] __Args = new object[] { bHide };
            CallNative(Reference, "SetHideTickLinesWithoutLabels", SetHideTickLinesWithoutLabels48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetHideTickLinesWithoutLabels()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetHideTickLinesWithoutLabels", GetHideTickLinesWithoutLabels49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The managed string is matched to the wide std::wstring signature entry and read back
        /// after the call. A null string goes into the array unchanged.
        /// </summary>
        public virtual unsafe void SetUnitLabelText(ref string wsUnitLabelText)
        {
            object[] __Args = new object[] { wsUnitLabelText };
            CallNative(Reference, "SetUnitLabelText", SetUnitLabelText50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // A null left in slot 0 is assigned to the caller without error, because casting null
            // to string succeeds.
            wsUnitLabelText = (string)__Args[0];
        }

        public virtual unsafe string GetUnitLabelText()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUnitLabelText", GetUnitLabelText51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Unit label visibility setter, using the sixth and last single-bool signature, 52.
        /// </summary>
        public virtual unsafe void SetUnitLabelVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetUnitLabelVisible", SetUnitLabelVisible52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetUnitLabelVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUnitLabelVisible", GetUnitLabelVisible53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Boxes LegendUnitLabelAlignment, the only member that uses this enum.
        /// </summary>
        public virtual unsafe void SetUnitLabelAlignment(global::DordeNia.LegendUnitLabelAlignment eUnitLabelAlignment)
        {
            object[] __Args = new object[] { eUnitLabelAlignment };
            CallNative(Reference, "SetUnitLabelAlignment", SetUnitLabelAlignment54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe global::DordeNia.LegendUnitLabelAlignment GetUnitLabelAlignment()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUnitLabelAlignment", GetUnitLabelAlignment55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.LegendUnitLabelAlignment), "CalteVik::IColorLegend::LegendUnitLabelAlignment", __Args);
            return (global::DordeNia.LegendUnitLabelAlignment)__RetVal;
        }

        /// <summary>
        /// Boxes LegendUnitLabelPosition. Passing a LegendLabelPosition here does not compile,
        /// because the parameter type differs.
        /// </summary>
        public virtual unsafe void SetUnitLabelPosition(global::DordeNia.LegendUnitLabelPosition eUnitLabelPosition)
        {
            object[] __Args = new object[] { eUnitLabelPosition };
            CallNative(Reference, "SetUnitLabelPosition", SetUnitLabelPosition56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe global::DordeNia.LegendUnitLabelPosition GetUnitLabelPosition()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUnitLabelPosition", GetUnitLabelPosition57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.LegendUnitLabelPosition), "CalteVik::IColorLegend::LegendUnitLabelPosition", __Args);
            return (global::DordeNia.LegendUnitLabelPosition)__RetVal;
        }

        /// <summary>
        /// Sends a LegendLabelOrientation through signature 58, so the value set is the same as for
        /// SetLabelOrientation. Only the member name differs.
        /// </summary>
        public virtual unsafe void SetUnitLabelOrientation(global::DordeNia.LegendLabelOrientation eUnitLabelOrientation)
        {
            object[] __Args = new object[] { eUnitLabelOrientation };
            CallNative(Reference, "SetUnitLabelOrientation", SetUnitLabelOrientation58_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Last forwarding method. It unboxes to LegendLabelOrientation under the same rules as
        /// GetLabelOrientation.
        /// </summary>
        public virtual unsafe global::DordeNia.LegendLabelOrientation GetUnitLabelOrientation()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUnitLabelOrientation", GetUnitLabelOrientation59_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(global::DordeNia.LegendLabelOrientation), "CalteVik::IColorLegend::LegendLabelOrientation", __Args);
            return (global::DordeNia.LegendLabelOrientation)__RetVal;
        }
    }
}
