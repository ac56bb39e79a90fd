/*
 * Wraps a native tolerance bar so managed code can call its operations. Each public method puts
 * its arguments into an object array and passes them to the inherited CallNative helper. Along
 * with the array it passes the Reference pointer, the native operation name, the parameter type
 * list from the matching private signature method, the running MethodInfo, and the managed and
 * native return types. Results come back as object and are cast to the managed return type. For
 * ref parameters, slot 0 of the array is read back after the call and assigned to the caller's
 * variable. Reference must be bound, by a constructor or SetIFReference, before any operation
 * runs.
 */
namespace DordeNia
{
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// Managed wrapper holding a raw pointer to a native tolerance bar, plus one method per bar
    /// operation that lists that operation's native parameter types in call order. An empty list
    /// means the operation takes no arguments.
    /// </summary>
    public unsafe class CIToleranceBar : CWrapperHelper, IToleranceBar
    {
        /// <summary>
        /// Null until a constructor or SetIFReference supplies a pointer. Calls made through a null
        /// pointer fail in native code, not with a managed exception.
        /// </summary>
        public CalteVik.IToleranceBar* Reference;

        /// <summary>
        /// Stores a null pointer explicitly, which is the same value the field would hold by
        /// default.
        /// </summary>
        public CIToleranceBar()
        {
            // The flag is set only after the body finishes. If the body throws, the finally block
            // disposes the base so a half-built wrapper is not left behind. The same pattern is
            // used in every constructor.
            bool flag = false;
            try
            {
                // Leaves the wrapper unbound. Call SetIFReference before anything uses Reference.
                this.Reference = (CalteVik.IToleranceBar*) 0;
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Converts the address with ToPointer, so a caller that holds only an IntPtr can still
        /// bind the wrapper without using pointer types.
        /// </summary>
        public CIToleranceBar(IntPtr Arg)
        {
            bool flag = false;
            try
            {
                // The pointer is taken as is, with no check. IntPtr.Zero gives a null Reference.
                this.Reference = (CalteVik.IToleranceBar*) Arg.ToPointer();
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Binds directly to a typed pointer. Like the other constructors it does not validate the
        /// pointer, and nothing in this class releases it later.
        /// </summary>
        public CIToleranceBar(CalteVik.IToleranceBar* Arg)
        {
            bool flag = false;
            try
            {
                this.Reference = Arg;
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Rebinds this wrapper to another native object. Null is accepted unchanged, and nothing
        /// here releases or checks the previous pointer.
        /// </summary>
        public void SetIFReference(CalteVik.IToleranceBar* Arg)
        {
            this.Reference = Arg;
        }

        /// <summary>
        /// Each signature method builds a new list on every call, so a list handed to one
        /// CallNative invocation is never shared with another. This accessor and the next three
        /// take no arguments and return smart pointers to related interfaces of the same object.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            return new List<string>();
        }

        private List<string> ContextGroup1_Signature()
        {
            return new List<string>();
        }

        private List<string> DisplayObject2_Signature()
        {
            return new List<string>();
        }

        private List<string> LayoutableObject3_Signature()
        {
            return new List<string>();
        }

        /// <summary>
        /// The native side takes the string identifier as char*. The matching getter returns char*
        /// instead of taking it, so its list is empty.
        /// </summary>
        private List<string> SetFillStyleResourceTable4_Signature()
        {
            return new List<string> { "char*" };
        }

        /// <summary>
        /// Empty because the identifier is the native return value, not a parameter.
        /// </summary>
        private List<string> GetFillStyleResourceTable5_Signature()
        {
            return new List<string>();
        }

        private List<string> SetBackgroundFillStyle6_Signature()
        {
            return new List<string> { "char*" };
        }

        private List<string> GetBackgroundFillStyle7_Signature()
        {
            return new List<string>();
        }

        /// <summary>
        /// Same single char* parameter as the other style setters.
        /// </summary>
        private List<string> SetBorderLineStyle8_Signature()
        {
            return new List<string> { "char*" };
        }

        private List<string> GetBorderLineStyle9_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSeparatorLineStyle10_Signature()
        {
            return new List<string> { "char*" };
        }

        private List<string> GetSeparatorLineStyle11_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarCount12_Signature()
        {
            // Unsigned on the native side, so a negative count cannot be passed through.
            return new List<string> { "unsigned int" }; 
        }

        /// <summary>
        /// Empty because the count comes back as the return value.
        /// </summary>
        private List<string> GetSubBarCount13_Signature()
        {
            return new List<string>();
        }

        /// <summary>
        /// CQuantity crosses as one argument of its native class type. The managed wrapper passes
        /// it by ref; see SetSubBarMinimumHeight.
        /// </summary>
        private List<string> SetSubBarMinimumHeight14_Signature()
        {
            return new List<string> {"CalteVik::CQuantity"}; 
        }

        private List<string> GetSubBarMinimumHeight15_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarDistance16_Signature()
        {
            return new List<string> { "CalteVik::CQuantity" }; 
        }

        private List<string> GetSubBarDistance17_Signature()
        {
            return new List<string>();
        }

        /// <summary>
        /// The type string spells out the default allocator in full, the same way every vector
        /// signature in this class does.
        /// </summary>
        private List<string> SetDataStartIndices18_Signature()
        {
            return new List<string> {"std::vector<unsigned int,std::allocator<unsigned int> >"};
        }

        /// <summary>
        /// Unlike the scalar getters, this getter lists a parameter: the native call takes the
        /// vector as its argument rather than taking nothing. The other vector getters follow the
        /// same rule.
        /// </summary>
        private List<string> GetDataStartIndices19_Signature()
        {
            return new List<string> { "std::vector<unsigned int,std::allocator<unsigned int> >" };
        }

        /// <summary>
        /// The vector holds a native enum, while the managed wrapper methods pass
        /// List&lt;Int32&gt;, so each integer stands for one enum value.
        /// </summary>
        private List<string> SetSubBarVisibilities20_Signature()
        {
            return new List<string> {"std::vector<enum CalteVik::IToleranceBar::SubBarVisibility,std::allocator<enum CalteVik::IToleranceBar::SubBarVisibility> >"};
        }

        private List<string> GetSubBarVisibilities21_Signature()
        {
            return new List<string> {"std::vector<enum CalteVik::IToleranceBar::SubBarVisibility,std::allocator<enum CalteVik::IToleranceBar::SubBarVisibility> >"};
        }

        /// <summary>
        /// A vector of wide strings. On the managed side each element is a String in a
        /// List&lt;String&gt;.
        /// </summary>
        private List<string> SetSubBarTexts22_Signature()
        {
            return new List<string> {"std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >"};
        }

        private List<string> GetSubBarTexts23_Signature()
        {
            return new List<string> {"std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >"};
        }

        private List<string> SetSubBarTextPositions24_Signature()
        {
            return new List<string> {"std::vector<enum CalteVik::IToleranceBar::SubBarTextPosition,std::allocator<enum CalteVik::IToleranceBar::SubBarTextPosition> >"}; 
        }

        private List<string> GetSubBarTextPositions25_Signature()
        {
            return new List<string> {"std::vector<enum CalteVik::IToleranceBar::SubBarTextPosition,std::allocator<enum CalteVik::IToleranceBar::SubBarTextPosition> >"};
        }

        /// <summary>
        /// A single enum value, not a vector. The managed wrapper passes the
        /// SubBarTextOutsideBehaviour enum itself rather than an integer.
        /// </summary>
        private List<string> SetSubBarTextOutsideBehaviour26_Signature()
        {
            return new List<string> {"CalteVik::IToleranceBar::SubBarTextOutsideBehaviour"}; 
        }

        private List<string> GetSubBarTextOutsideBehaviour27_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarTextRefLayoutableItem28_Signature()
        {
            return new List<string> { "char*" }; 
        }

        private List<string> GetSubBarTextRefLayoutableItem29_Signature()
        {
            return new List<string>();
        }

        /// <summary>
        /// A vector of the native quantity class, carried on the managed side as
        /// List&lt;CQuantity&gt;.
        /// </summary>
        private List<string> SetSubBarTextOffsets30_Signature()
        {
            return new List<string> { "std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >" }; 
        }

        private List<string> GetSubBarTextOffsets31_Signature()
        {
            return new List<string> { "std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >" };
        }

        private List<string> SetSubBarTextFont32_Signature()
        {
            return new List<string> { "char*" }; 
        }

        private List<string> GetSubBarTextFont33_Signature()
        {
            return new List<string>();
        }

        /// <summary>
        /// A plain int vector with no enum type, passed as List&lt;Int32&gt; just like the enum
        /// vectors.
        /// </summary>
        private List<string> SetSubBarTextStyles34_Signature()
        {
            return new List<string> { "std::vector<int,std::allocator<int> >"}; 
        }

        private List<string> GetSubBarTextStyles35_Signature()
        {
            return new List<string> { "std::vector<int,std::allocator<int> >" };
        }

        private List<string> SetSubBarTextStyleResourceTable36_Signature()
        {
            return new List<string> { "char*" }; 
        }

        private List<string> GetSubBarTextStyleResourceTable37_Signature()
        {
            return new List<string>();
        }

        /// <summary>
        /// Another single identifier parameter; the getter below returns the identifier as char*.
        /// </summary>
        private List<string> SetSubBarTextStyleDefault38_Signature()
        {
            return new List<string> { "char*" }; 
        }

        private List<string> GetSubBarTextStyleDefault39_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSeparatorData40_Signature()
        {
            // Order matters: the unsigned index comes first, then the text.
            return new List<string> { "unsigned int", "char*" }; 
        }

        private List<string> GetSeparatorData41_Signature()
        {
            // Takes only the index, matching the first parameter of SetSeparatorData.
            return new List<string> { "unsigned int" }; 
        }

        private List<string> SetStateData42_Signature()
        {
            // Same shape as SetSeparatorData: index first, then text.
            return new List<string> { "unsigned int", "char*" }; 
        }

        /// <summary>
        /// Mirrors GetSeparatorData: only the index goes in, and the text comes back as the char*
        /// return value.
        /// </summary>
        private List<string> GetStateData43_Signature()
        {
            return new List<string> { "unsigned int" }; 
        }

        private List<string> RemoveMeasData44_Signature()
        {
            // Takes no arguments, so removing measurement data has nothing to select by.
            return new List<string>();
        }

        /// <summary>
        /// Passes an empty argument array and an empty signature list. It asks CallNative for a
        /// CSmartPtr_CBaseObject_IBaseObject, whose native type is the smart pointer template named
        /// in the string. The other three base accessors have the same shape.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // GetCurrentMethod yields this method itself. An override that calls base therefore
            // still passes this class's MethodInfo, not the override's.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            // A direct cast: if CallNative returns an object of another type, this throws
            // InvalidCastException.
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            // Same call shape as BaseObject, with the context group smart pointer as both the
            // managed and the native return type.
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
            return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
        }

        /// <summary>
        /// pId is the only array entry, matching the single char* in the signature. The native bool
        /// result is returned as is.
        /// </summary>
        public virtual unsafe bool SetFillStyleResourceTable(String pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetFillStyleResourceTable", SetFillStyleResourceTable4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing: if CallNative returned null, this cast throws NullReferenceException
            // rather than yielding false.
            return (bool)__RetVal;
        }

        /// <summary>
        /// The native return type is char* and the managed one is String.
        /// </summary>
        public virtual unsafe String GetFillStyleResourceTable()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFillStyleResourceTable", GetFillStyleResourceTable5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            // A null object passes through the String cast unchanged, so if CallNative returns
            // null the caller receives null.
            return (String)__RetVal;
        }

        public virtual unsafe bool SetBackgroundFillStyle(String pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetBackgroundFillStyle", SetBackgroundFillStyle6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe String GetBackgroundFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBackgroundFillStyle", GetBackgroundFillStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        public virtual unsafe bool SetBorderLineStyle(String pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetBorderLineStyle", SetBorderLineStyle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe String GetBorderLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBorderLineStyle", GetBorderLineStyle9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        public virtual unsafe bool SetSeparatorLineStyle(String pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetSeparatorLineStyle", SetSeparatorLineStyle10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe String GetSeparatorLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSeparatorLineStyle", GetSeparatorLineStyle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        /// <summary>
        /// Void operation: typeof(void) and "void" are passed as the return types, and whatever
        /// CallNative returns is discarded.
        /// </summary>
        public virtual unsafe void SetSubBarCount(UInt32 uNewCount)
        {
            object[] __Args = new object[] { uNewCount };
            CallNative(Reference, "SetSubBarCount", SetSubBarCount12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe UInt32 GetSubBarCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSubBarCount", GetSubBarCount13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            // Unboxing succeeds only if the boxed result is a UInt32. A boxed Int32 of the same
            // value would throw InvalidCastException.
            return (UInt32)__RetVal;
        }

        /// <summary>
        /// Although this is a setter, minHeight is ref. The value goes into the array, and after
        /// the call slot 0 is cast back and assigned, so anything CallNative stores there replaces
        /// the caller's value.
        /// </summary>
        public virtual unsafe void SetSubBarMinimumHeight(ref CQuantity minHeight)
        {
            object[] __Args = new object[] { minHeight };
            CallNative(Reference, "SetSubBarMinimumHeight", SetSubBarMinimumHeight14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // This read-back runs after CallNative returns. Without it, a value written into the
            // array would never reach the caller.
            minHeight = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetSubBarMinimumHeight()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSubBarMinimumHeight", GetSubBarMinimumHeight15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        /// <summary>
        /// Same ref round trip as SetSubBarMinimumHeight, with slot 0 read back into distance.
        /// </summary>
        public virtual unsafe void SetSubBarDistance(ref CQuantity distance)
        {
            object[] __Args = new object[] { distance };
            CallNative(Reference, "SetSubBarDistance", SetSubBarDistance16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            distance = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetSubBarDistance()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSubBarDistance", GetSubBarDistance17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        /// <summary>
        /// The list is placed in the array and then reassigned from slot 0. If CallNative leaves
        /// the slot untouched, the caller keeps the same list object.
        /// </summary>
        public virtual unsafe void SetDataStartIndices(ref List<UInt32> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "SetDataStartIndices", SetDataStartIndices18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<UInt32>)__Args[0];
        }

        /// <summary>
        /// The method is void, so the indices reach the caller only through vect, which is
        /// reassigned from slot 0 after the call.
        /// </summary>
        public virtual unsafe void GetDataStartIndices(ref List<UInt32> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "GetDataStartIndices", GetDataStartIndices19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // If slot 0 was set to null the caller's variable becomes null. If it was set to
            // another type, the cast throws.
            vect = (List<UInt32>)__Args[0];
        }

        /// <summary>
        /// Visibility values travel as Int32, so callers supply the integer values of the native
        /// SubBarVisibility enum.
        /// </summary>
        public virtual unsafe void SetSubBarVisibilities(ref List<Int32> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "SetSubBarVisibilities", SetSubBarVisibilities20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<Int32>)__Args[0];
        }

        /// <summary>
        /// Same round trip as GetDataStartIndices; the values come back as integers in vect.
        /// </summary>
        public virtual unsafe void GetSubBarVisibilities(ref List<Int32> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "GetSubBarVisibilities", GetSubBarVisibilities21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<Int32>)__Args[0];
        }

        /// <summary>
        /// Both the list and the bool come back. The list is assigned from slot 0 before the bool
        /// is unboxed, so vect is already updated if that unboxing throws.
        /// </summary>
        public virtual unsafe bool SetSubBarTexts(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            object __RetVal = CallNative(Reference, "SetSubBarTexts", SetSubBarTexts22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vect = (List<String>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Returns the native bool while the texts come back through vect, read from slot 0.
        /// </summary>
        public virtual unsafe bool GetSubBarTexts(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            object __RetVal = CallNative(Reference, "GetSubBarTexts", GetSubBarTexts23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vect = (List<String>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Positions travel as Int32 values of the native SubBarTextPosition enum, the same way as
        /// the visibilities.
        /// </summary>
        public virtual unsafe bool SetSubBarTextPositions(ref List<Int32> vect)
        {
            object[] __Args = new object[] { vect };
            object __RetVal = CallNative(Reference, "SetSubBarTextPositions", SetSubBarTextPositions24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vect = (List<Int32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same ordering as SetSubBarTexts: vect is reassigned before the bool result is unboxed.
        /// </summary>
        public virtual unsafe bool GetSubBarTextPositions(ref List<Int32> vect)
        {
            object[] __Args = new object[] { vect };
            object __RetVal = CallNative(Reference, "GetSubBarTextPositions", GetSubBarTextPositions25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vect = (List<Int32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// The enum is boxed as its own type and is not converted to an int, unlike the enum
        /// vectors.
        /// </summary>
        public virtual unsafe void SetSubBarTextOutsideBehaviour(SubBarTextOutsideBehaviour eSubBarTextOutsideBehaviour)
        {
            object[] __Args = new object[] { eSubBarTextOutsideBehaviour };
            CallNative(Reference, "SetSubBarTextOutsideBehaviour", SetSubBarTextOutsideBehaviour26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxing to the enum accepts a boxed value of this enum type or of its underlying
        /// integral type; any other boxed type throws InvalidCastException.
        /// </summary>
        public virtual unsafe SubBarTextOutsideBehaviour GetSubBarTextOutsideBehaviour()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSubBarTextOutsideBehaviour", GetSubBarTextOutsideBehaviour27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SubBarTextOutsideBehaviour), "CalteVik::IToleranceBar::SubBarTextOutsideBehaviour", __Args);
            return (SubBarTextOutsideBehaviour)__RetVal;
        }

        /// <summary>
        /// A single identifier in, the native bool result out, with no ref read-back because
        /// strings are passed by value here.
        /// </summary>
        public virtual unsafe bool SetSubBarTextRefLayoutableItem(String pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetSubBarTextRefLayoutableItem", SetSubBarTextRefLayoutableItem28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe String GetSubBarTextRefLayoutableItem()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSubBarTextRefLayoutableItem", GetSubBarTextRefLayoutableItem29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        /// <summary>
        /// Offsets travel as a List&lt;CQuantity&gt; matching the vector of native quantities, and
        /// the list is read back from slot 0 before the bool.
        /// </summary>
        public virtual unsafe bool SetSubBarTextOffsets(ref List<CQuantity> vect)
        {
            object[] __Args = new object[] { vect };
            object __RetVal = CallNative(Reference, "SetSubBarTextOffsets", SetSubBarTextOffsets30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vect = (List<CQuantity>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same read-back order as the other vector getters that return bool.
        /// </summary>
        public virtual unsafe bool GetSubBarTextOffsets(ref List<CQuantity> vect)
        {
            object[] __Args = new object[] { vect };
            object __RetVal = CallNative(Reference, "GetSubBarTextOffsets", GetSubBarTextOffsets31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vect = (List<CQuantity>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same single char* pattern as the style setters.
        /// </summary>
        public virtual unsafe bool SetSubBarTextFont(String pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetSubBarTextFont", SetSubBarTextFont32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe String GetSubBarTextFont()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSubBarTextFont", GetSubBarTextFont33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        /// <summary>
        /// Styles are plain ints on both sides, so no enum type is involved here.
        /// </summary>
        public virtual unsafe bool SetSubBarTextStyles(ref List<Int32> vect)
        {
            object[] __Args = new object[] { vect };
            object __RetVal = CallNative(Reference, "SetSubBarTextStyles", SetSubBarTextStyles34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vect = (List<Int32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Returns the native bool and writes the styles back through vect.
        /// </summary>
        public virtual unsafe bool GetSubBarTextStyles(ref List<Int32> vect)
        {
            object[] __Args = new object[] { vect };
            object __RetVal = CallNative(Reference, "GetSubBarTextStyles", GetSubBarTextStyles35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vect = (List<Int32>)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Identifier setter; the bool result is unboxed directly and throws if CallNative returns
        /// null.
        /// </summary>
        public virtual unsafe bool SetSubBarTextStyleResourceTable(String pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetSubBarTextStyleResourceTable", SetSubBarTextStyleResourceTable36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe String GetSubBarTextStyleResourceTable()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSubBarTextStyleResourceTable", GetSubBarTextStyleResourceTable37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        /// <summary>
        /// Same single char* pattern; the matching getter below returns the identifier.
        /// </summary>
        public virtual unsafe bool SetSubBarTextStyleDefault(String pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetSubBarTextStyleDefault", SetSubBarTextStyleDefault38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe String GetSubBarTextStyleDefault()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSubBarTextStyleDefault", GetSubBarTextStyleDefault39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        /// <summary>
        /// The array has two entries in the same order as SetSeparatorData40_Signature: the index
        /// in slot 0 and the identifier in slot 1.
        /// </summary>
        public virtual unsafe bool SetSeparatorData(UInt32 uIndex, String pMeasDataId)
        {
            object[] __Args = new object[] { uIndex, pMeasDataId };
            object __RetVal = CallNative(Reference, "SetSeparatorData", SetSeparatorData40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Index-based lookup; the identifier comes back as the char* return value, cast to String.
        /// </summary>
        public virtual unsafe String GetSeparatorData(UInt32 uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetSeparatorData", GetSeparatorData41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        /// <summary>
        /// Same two-entry array as SetSeparatorData, index first, then identifier.
        /// </summary>
        public virtual unsafe bool SetStateData(UInt32 uIndex, String pMeasDataId)
        {
            object[] __Args = new object[] { uIndex, pMeasDataId };
            object __RetVal = CallNative(Reference, "SetStateData", SetStateData42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same lookup shape as GetSeparatorData, with only the index in the array.
        /// </summary>
        public virtual unsafe String GetStateData(UInt32 uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetStateData", GetStateData43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        /// <summary>
        /// Empty argument array and signature; like SetSubBarCount, it discards whatever CallNative
        /// returns.
        /// </summary>
        public virtual unsafe void RemoveMeasData()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "RemoveMeasData", RemoveMeasData44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }
    }
}
