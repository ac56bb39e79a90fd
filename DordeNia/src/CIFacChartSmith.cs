/*
 * Wraps a native chart object behind a managed class so that each public method forwards one call
 * to it through CallNative, inherited from CWrapperHelper. Every wrapper packs its arguments into
 * an object array and passes five more things: the stored Reference, the native method name, a
 * parameter-type list built by the matching *_Signature method, its own MethodInfo, and the
 * managed and native return types. It then casts the result to the declared return type. For ref
 * parameters, it copies the array slots back into the caller's variables. Reference must be set,
 * by a constructor or SetIFReference, before any forwarded call uses it.
 */
using CalteVik;
using DordeNia;
using System;
using System.Collections.Generic;


namespace DordeNia
{
    /// <summary>
    /// Class IFacChartSmith
    /// </summary>
    public class CIFacChartSmith : CWrapperHelper, IFacChartSmith
    {
        /// <summary>
        /// Holds only the native address. Nothing in this class allocates, copies or frees the
        /// object it points to.
        /// </summary>
        public unsafe CalteVik.IFacChartSmith *Reference;

        /// <summary>
        /// Constructor of IFacChartSmith object.
        /// </summary>
        public unsafe CIFacChartSmith()
        {
            // localSuccess turns true only after the assignment, so base.Dispose(true) in the
            // finally block runs only if the assignment throws.
            bool localSuccess = false;
            try
            {
                // The wrapper starts with a null pointer. SetIFReference has to supply one before
                // any call reaches the native object.
                this.Reference = null;
                localSuccess = true;
            }
            finally
            {
                if (!localSuccess)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Constructor of IFacChartSmith object, which encapsulates (id)Arg parameter.
        /// </summary>
        /// <param name="Arg">Pointer to IFacChartSmith, which is encapsulated by the class.</param>
        public unsafe CIFacChartSmith(IntPtr Arg)
        {
            // This is the same guard as in the default constructor. base.Dispose(true) runs only
            // when the pointer conversion below throws before localSuccess is set.
            bool localSuccess = false;
            try
            {
                // ToPointer reinterprets the address with no type check. IntPtr.Zero gives a null
                // Reference, as the default constructor does.
                this.Reference = (CalteVik.IFacChartSmith*)Arg.ToPointer();
                localSuccess = true;
            }
            finally
            {
                if (!localSuccess)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Constructor of IFacChartSmith object, which encapsulates (ctype)Arg parameter.
        /// </summary>
        /// <param name="Arg">IFacChartSmith object, which is encapsulated by the class.</param>
        public unsafe CIFacChartSmith(CalteVik.IFacChartSmith* Arg)
        {
            bool localSuccess = false;
            try
            {
                // The pointer is stored exactly as passed, with no null check. A null Arg leaves
                // the wrapper in the same state as the default constructor.
                this.Reference = Arg;
                localSuccess = true;
            }
            finally
            {
                if (!localSuccess)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Method sets internal object reference to new value.
        /// <param name="Arg">New pointer to IFacChartSmith</param>
        /// </summary>
       public unsafe void SetIFReference(CalteVik.IFacChartSmith* Arg)
        {
            // Overwrites the stored pointer without checking for null and without touching the
            // previous object.
            this.Reference = Arg;
        }

        /// <summary>
        /// Each *_Signature method lists, in order, the native parameter types of one wrapped call.
        /// An empty list means no parameters. The trailing number keeps same-named overloads apart,
        /// such as SetScaleRangeManually13 and 14.
        /// </summary>
        private List<String> BaseObject0_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// Both cell coordinates are native unsigned int. A negative value cannot be represented,
        /// and the range is 0 to 4294967295.
        /// </summary>
        private List<String> SetCellPos1_Signature()
        {
            // A new list is built on every call, so any change a caller makes to the returned list
            // does not carry over into the next forwarded call.
            List<String> signature = new List<String>();
            signature.Add("unsigned int");
            signature.Add("unsigned int");
            return signature;
        }

        /// <summary>
        /// The getter lists the same two unsigned ints as the setter because the row and column
        /// come back through two ref slots, not through a return value.
        /// </summary>
        private List<String> GetCellPos2_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("unsigned int");
            signature.Add("unsigned int");
            return signature;
        }

        /// <summary>
        /// Uses the same pair of unsigned ints as the cell position, and its getter mirrors it.
        /// </summary>
        private List<String> SetCellAdjustmentGroup3_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("unsigned int");
            signature.Add("unsigned int");
            return signature;
        }

        /// <summary>
        /// This uses the same two-slot layout as GetCellPos2, and GetCellAdjustmentGroup reads both
        /// slots back after the call.
        /// </summary>
        private List<String> GetCellAdjustmentGroup4_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("unsigned int");
            signature.Add("unsigned int");
            return signature;
        }

        /// <summary>
        /// There is one bool here, while GetVisible6 below is empty because the flag comes back as
        /// the return value.
        /// </summary>
        private List<String> SetVisible5_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("bool");
            return signature;
        }

        private List<String> GetVisible6_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// Four CQuantity values in fixed order. The getter lists the same four, so the setter and
        /// getter must agree on the order.
        /// </summary>
        private List<String> SetIndents7_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            return signature;
        }

        /// <summary>
        /// These are the same four CQuantity slots that GetIndents copies back in left, top, right,
        /// bottom order.
        /// </summary>
        private List<String> GetIndents8_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            return signature;
        }

        /// <summary>
        /// The real and imaginary axis label flags follow one pattern: a setter that takes one bool
        /// and a getter with no parameters that returns bool.
        /// </summary>
        private List<String> SetRealAxisLabels9_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("bool");
            return signature;
        }

        private List<String> GetRealAxisLabels10_Signature()
        {
            return new List<String>();
        }

        private List<String> SetImaginaryAxisLabels11_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("bool");
            return signature;
        }

        private List<String> GetImaginaryAxisLabels12_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// This overload ends with a FacScaleType. Overload 14 has the same parameters without it,
        /// so both entries are kept.
        /// </summary>
        private List<String> SetScaleRangeManually13_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            signature.Add("double");
            signature.Add("double");
            signature.Add("CalteVik::IFacadeTypes::FacScaleType");
            return signature;
        }

        /// <summary>
        /// This list has three parameters, and the three-argument SetScaleRangeManually overload
        /// uses it rather than list 13.
        /// </summary>
        private List<String> SetScaleRangeManually14_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        /// <summary>
        /// Overloads 15 and 16 differ only in the trailing FacScaleType, just as the manual
        /// overloads 13 and 14 do.
        /// </summary>
        private List<String> SetScaleRangeAutomatically15_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            signature.Add("CalteVik::IFacadeTypes::FacScaleType");
            return signature;
        }

        /// <summary>
        /// This list holds only the orientation, and the one-argument SetScaleRangeAutomatically
        /// overload uses it rather than list 15.
        /// </summary>
        private List<String> SetScaleRangeAutomatically16_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        /// <summary>
        /// Takes an orientation, so each orientation is queried separately.
        /// </summary>
        private List<String> IsScaleRangeSetAutomatically17_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        /// <summary>
        /// Five parameters: the orientation, the two doubles and the FacScaleType of
        /// SetScaleRangeManually13, plus a trailing bool that neither setter has.
        /// </summary>
        private List<String> GetScaleRange18_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            signature.Add("double");
            signature.Add("double");
            signature.Add("CalteVik::IFacadeTypes::FacScaleType");
            signature.Add("bool");
            return signature;
        }

        /// <summary>
        /// Four doubles in order, and the getter lists the same four.
        /// </summary>
        private List<String> SetAutoscaleRegion19_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        /// <summary>
        /// The getter lists four doubles because GetAutoscaleRegion returns them through four ref
        /// slots while its bool comes back as the return value.
        /// </summary>
        private List<String> GetAutoscaleRegion20_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        /// <summary>
        /// Two doubles, matching the getter below.
        /// </summary>
        private List<String> SetAutoscaleMinRange21_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        /// <summary>
        /// There are two doubles, read back into dScaleMin and dScaleMax by GetAutoscaleMinRange.
        /// </summary>
        private List<String> GetAutoscaleMinRange22_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        /// <summary>
        /// TriggerAutoscale neither takes nor returns anything, so only the name and this empty
        /// list identify the call.
        /// </summary>
        private List<String> TriggerAutoscale23_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// Chart and axis titles are passed as wide-character std::wstring.
        /// </summary>
        private List<String> SetChartTitle24_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return signature;
        }

        /// <summary>
        /// The list is empty because the title comes back as the return value, which GetChartTitle
        /// declares to CallNative as managed string and native char*.
        /// </summary>
        private List<String> GetChartTitle25_Signature()
        {
            return new List<String>();
        }

        private List<String> SetRealAxisTitle26_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return signature;
        }

        private List<String> GetRealAxisTitle27_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// The zoom group is a signed int, unlike the unsigned cell values, so negative values can
        /// be represented.
        /// </summary>
        private List<String> SetZoomGroup28_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("int");
            return signature;
        }

        /// <summary>
        /// The list is empty because GetZoomGroup receives the signed int as its return value.
        /// </summary>
        private List<String> GetZoomGroup29_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// This GetSP call and the three after it take no parameters.
        /// </summary>
        private List<String> GetSPDiagramLayoutCell30_Signature()
        {
            return new List<String>();
        }

        private List<String> GetSPDiagramBackground31_Signature()
        {
            return new List<String>();
        }

        private List<String> GetSPDiagramArea32_Signature()
        {
            return new List<String>();
        }

        private List<String> GetSPCoordinateSystem33_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// GetSPScale, GetSPGrid and GetSPAxisLabel each take an orientation, so each result is
        /// requested per orientation.
        /// </summary>
        private List<String> GetSPScale34_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        private List<String> GetSPGrid35_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        private List<String> GetSPAxisLabel36_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        /// <summary>
        /// GetSPTitleRectangle takes no orientation, unlike the scale, grid and axis-label getters
        /// just before it.
        /// </summary>
        private List<String> GetSPTitleRectangle37_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// This method shows the pattern every public method follows. The empty argument array
        /// matches the empty signature list, and the managed type and native type name tell
        /// CallNative what to build from the result. The cast to a class type passes a null result
        /// through as null and throws InvalidCastException for any other type.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // MethodInfo.GetCurrentMethod gives the reflection object of this running wrapper
            // method, so CallNative receives it along with the plain name string.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// The two uints are boxed in the same order as SetCellPos1 lists them, so uCellRowPos is
        /// slot 0 and uCellColPos is slot 1.
        /// </summary>
        public virtual unsafe bool SetCellPos(uint uCellRowPos, uint uCellColPos)
        {
            object[] __Args = new object[] { uCellRowPos, uCellColPos };
            object __RetVal = CallNative(Reference, "SetCellPos", SetCellPos1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // This unboxes to bool, so a null or non-bool result throws an exception instead of
            // being read as false.
            return (bool)__RetVal;
        }

        /// <summary>
        /// The caller's current values go into the array as inputs, and after the call both slots
        /// are unboxed back into the ref parameters. If the slots hold 3 and 7 after the call,
        /// uCellRowPos becomes 3 and uCellColPos becomes 7. If the slots are left unchanged, the
        /// inputs come back as they were.
        /// </summary>
        public virtual unsafe void GetCellPos(ref uint uCellRowPos, ref uint uCellColPos)
        {
            object[] __Args = new object[] { uCellRowPos, uCellColPos };
            CallNative(Reference, "GetCellPos", GetCellPos2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The unboxing casts need boxed uint values in both slots, because a boxed int or long
            // there throws InvalidCastException.
            uCellRowPos = (uint)__Args[0]; uCellColPos = (uint)__Args[1];
        }

        public virtual unsafe bool SetCellAdjustmentGroup(uint uRowAdjustGroup, uint uColAdjustGroup)
        {
            object[] __Args = new object[] { uRowAdjustGroup, uColAdjustGroup };
            object __RetVal = CallNative(Reference, "SetCellAdjustmentGroup", SetCellAdjustmentGroup3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// This has the same in-and-out handling as GetCellPos, with the row group in slot 0 and
        /// the column group in slot 1.
        /// </summary>
        public virtual unsafe void GetCellAdjustmentGroup(ref uint uRowAdjustGroup, ref uint uColAdjustGroup)
        {
            object[] __Args = new object[] { uRowAdjustGroup, uColAdjustGroup };
            CallNative(Reference, "GetCellAdjustmentGroup", GetCellAdjustmentGroup4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            uRowAdjustGroup = (uint)__Args[0]; uColAdjustGroup = (uint)__Args[1];
        }

        /// <summary>
        /// The declared return is void, so whatever CallNative returns is discarded and the caller
        /// gets no success flag.
        /// </summary>
        public virtual unsafe void SetVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetVisible", SetVisible5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetVisible", GetVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Although this is a setter, all four CQuantity values are ref and are copied back from
        /// the array after the call. The caller's variables therefore end up holding whatever the
        /// slots contain, and that happens whether the call returns true or false.
        /// </summary>
        public virtual unsafe bool SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            object __RetVal = CallNative(Reference, "SetIndents", SetIndents7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The slots are read in the same left, top, right, bottom order in which they were
            // packed, so swapping either order would swap the indents.
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
            return (bool)__RetVal;
        }

        /// <summary>
        /// This uses the same four-slot copy-back as SetIndents, but with no return value, so
        /// nothing signals whether the values were filled.
        /// </summary>
        public virtual unsafe void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "GetIndents", GetIndents8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        public virtual unsafe void SetRealAxisLabels(bool bRealAxisLabels)
        {
            object[] __Args = new object[] { bRealAxisLabels };
            CallNative(Reference, "SetRealAxisLabels", SetRealAxisLabels9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetRealAxisLabels()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRealAxisLabels", GetRealAxisLabels10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetImaginaryAxisLabels(bool bImaginaryAxisLabels)
        {
            object[] __Args = new object[] { bImaginaryAxisLabels };
            CallNative(Reference, "SetImaginaryAxisLabels", SetImaginaryAxisLabels11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetImaginaryAxisLabels()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetImaginaryAxisLabels", GetImaginaryAxisLabels12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The three-argument overload sends signature 14. Pairing it with list 13 would describe
        /// four parameters while only three arguments are packed.
        /// </summary>
        public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax)
        {
            object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The four-argument overload sends signature 13, whose trailing FacScaleType matches
        /// eFacScaleType in slot 3.
        /// </summary>
        public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType)
        {
            object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax, eFacScaleType };
            object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The one-argument overload pairs with signature 16, which holds only the orientation.
        /// </summary>
        public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation eScaleOrientation)
        {
            object[] __Args = new object[] { eScaleOrientation };
            object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The two-argument overload pairs with signature 15, which adds the FacScaleType after the
        /// orientation.
        /// </summary>
        public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation eScaleOrientation, FacScaleType eFacScaleType)
        {
            object[] __Args = new object[] { eScaleOrientation, eFacScaleType };
            object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// This takes one orientation per call, so a caller that needs both axes makes two calls.
        /// </summary>
        public virtual unsafe bool IsScaleRangeSetAutomatically(FacScaleOrientation eScaleOrientation)
        {
            object[] __Args = new object[] { eScaleOrientation };
            object __RetVal = CallNative(Reference, "IsScaleRangeSetAutomatically", IsScaleRangeSetAutomatically17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Slot 0 carries the orientation as input only and is never read back. Slots 1 to 4 are
        /// copied into the four ref parameters. For example, if after the call the slots hold 0.0,
        /// 10.0, a scale type and true, dScaleMin becomes 0.0, dScaleMax 10.0 and
        /// bIsSetAutomatically true.
        /// </summary>
        public virtual unsafe void GetScaleRange(FacScaleOrientation eScaleOrientation, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, ref bool bIsSetAutomatically)
        {
            object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax, eFacScaleType, bIsSetAutomatically };
            CallNative(Reference, "GetScaleRange", GetScaleRange18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Each cast must match the boxed type exactly, so a double slot holding a float or int
            // throws InvalidCastException.
            dScaleMin = (double)__Args[1]; dScaleMax = (double)__Args[2]; eFacScaleType = (FacScaleType)__Args[3]; bIsSetAutomatically = (bool)__Args[4];
        }

        /// <summary>
        /// The four doubles are packed in the order listed by SetAutoscaleRegion19, so the order of
        /// the arguments decides which native parameter each value reaches.
        /// </summary>
        public virtual unsafe bool SetAutoscaleRegion(double dRMaxShare, double dRMaxShareMin, double dRMaxShareMax, double dTimeoutMS)
        {
            object[] __Args = new object[] { dRMaxShare, dRMaxShareMin, dRMaxShareMax, dTimeoutMS };
            object __RetVal = CallNative(Reference, "SetAutoscaleRegion", SetAutoscaleRegion19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The four ref values are copied back before the bool is returned, so they change even
        /// when the call reports false.
        /// </summary>
        public virtual unsafe bool GetAutoscaleRegion(ref double dRMaxShare, ref double dRMaxShareMin, ref double dRMaxShareMax, ref double dTimeoutMS)
        {
            object[] __Args = new object[] { dRMaxShare, dRMaxShareMin, dRMaxShareMax, dTimeoutMS };
            object __RetVal = CallNative(Reference, "GetAutoscaleRegion", GetAutoscaleRegion20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dRMaxShare = (double)__Args[0]; dRMaxShareMin = (double)__Args[1]; dRMaxShareMax = (double)__Args[2]; dTimeoutMS = (double)__Args[3];
            return (bool)__RetVal;
        }

        /// <summary>
        /// The two doubles go by value, and the call's own bool result is the only outcome.
        /// </summary>
        public virtual unsafe bool SetAutoscaleMinRange(double dScaleMin, double dScaleMax)
        {
            object[] __Args = new object[] { dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "SetAutoscaleMinRange", SetAutoscaleMinRange21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// This is the same copy-back as GetAutoscaleRegion, with slot 0 going to dScaleMin and
        /// slot 1 to dScaleMax, and it runs regardless of the returned bool.
        /// </summary>
        public virtual unsafe bool GetAutoscaleMinRange(ref double dScaleMin, ref double dScaleMax)
        {
            object[] __Args = new object[] { dScaleMin, dScaleMax };
            object __RetVal = CallNative(Reference, "GetAutoscaleMinRange", GetAutoscaleMinRange22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dScaleMin = (double)__Args[0]; dScaleMax = (double)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// No arguments and no return value, so a caller learns nothing from this call about
        /// whether autoscaling ran.
        /// </summary>
        public virtual unsafe void TriggerAutoscale()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "TriggerAutoscale", TriggerAutoscale23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The string is passed by ref and reassigned from slot 0 after the call, so the caller's
        /// variable holds whatever string ends up in that slot.
        /// </summary>
        public virtual unsafe void SetChartTitle(ref string wsChartTitle)
        {
            object[] __Args = new object[] { wsChartTitle };
            CallNative(Reference, "SetChartTitle", SetChartTitle24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The cast to string accepts null, so a null slot sets wsChartTitle to null instead of
            // throwing.
            wsChartTitle = (string)__Args[0];
        }

        /// <summary>
        /// The managed return type is string and the native name given is char*, and a null result
        /// comes back to the caller as null.
        /// </summary>
        public virtual unsafe string GetChartTitle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetChartTitle", GetChartTitle25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// This has the same ref copy-back as SetChartTitle, but it also returns the call's bool.
        /// </summary>
        public virtual unsafe bool SetRealAxisTitle(ref string wsRealAxisTitle)
        {
            object[] __Args = new object[] { wsRealAxisTitle };
            object __RetVal = CallNative(Reference, "SetRealAxisTitle", SetRealAxisTitle26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsRealAxisTitle = (string)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe string GetRealAxisTitle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRealAxisTitle", GetRealAxisTitle27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// The signed int is boxed as int to match SetZoomGroup28, so negative group numbers pass
        /// through unchanged.
        /// </summary>
        public virtual unsafe void SetZoomGroup(int iZoomGroup)
        {
            object[] __Args = new object[] { iZoomGroup };
            CallNative(Reference, "SetZoomGroup", SetZoomGroup28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe int GetZoomGroup()
        {
            object[] __Args = new object[] { };
            // This unboxes to int, so a null or non-int result throws an exception.
            object __RetVal = CallNative(Reference, "GetZoomGroup", GetZoomGroup29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// Smart-pointer getters pass both the managed wrapper type and the full native template
        /// name, and the cast hands back whatever wrapper CallNative returns, or null.
        /// </summary>
        public virtual unsafe CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPDiagramLayoutCell", GetSPDiagramLayoutCell30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args);
            return (CSmartPtr_CLayoutCell_ILayoutCell)__RetVal;
        }

        public virtual unsafe CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPDiagramBackground", GetSPDiagramBackground31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CRectangle_IRectangle), "CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>", __Args);
            return (CSmartPtr_CRectangle_IRectangle)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDiagramArea_IDiagramArea GetSPDiagramArea()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPDiagramArea", GetSPDiagramArea32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDiagramArea_IDiagramArea), "CalteVik::CSmartPtr<CalteVik::CDiagramArea,CalteVik::IDiagramArea>", __Args);
            return (CSmartPtr_CDiagramArea_IDiagramArea)__RetVal;
        }

        public virtual unsafe CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith GetSPCoordinateSystem()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPCoordinateSystem", GetSPCoordinateSystem33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemSmith,CalteVik::ICoordinateSystemSmith>", __Args);
            return (CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith)__RetVal;
        }

        /// <summary>
        /// The orientation selects which scale object is returned, so each orientation needs its
        /// own call.
        /// </summary>
        public virtual unsafe CSmartPtr_CScale_IScale GetSPScale(FacScaleOrientation eScaleOrientation)
        {
            object[] __Args = new object[] { eScaleOrientation };
            object __RetVal = CallNative(Reference, "GetSPScale", GetSPScale34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CScale_IScale), "CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>", __Args);
            return (CSmartPtr_CScale_IScale)__RetVal;
        }

        /// <summary>
        /// This has the same one-orientation argument as GetSPScale and returns the grid wrapper
        /// for that orientation.
        /// </summary>
        public virtual unsafe CSmartPtr_CGridSmith_IGridSmith GetSPGrid(FacScaleOrientation eScaleOrientation)
        {
            object[] __Args = new object[] { eScaleOrientation };
            object __RetVal = CallNative(Reference, "GetSPGrid", GetSPGrid35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CGridSmith_IGridSmith), "CalteVik::CSmartPtr<CalteVik::CGridSmith,CalteVik::IGridSmith>", __Args);
            return (CSmartPtr_CGridSmith_IGridSmith)__RetVal;
        }

        /// <summary>
        /// The axis label is also requested per orientation, with the orientation packed as the
        /// only argument.
        /// </summary>
        public virtual unsafe CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel(FacScaleOrientation eScaleOrientation)
        {
            object[] __Args = new object[] { eScaleOrientation };
            object __RetVal = CallNative(Reference, "GetSPAxisLabel", GetSPAxisLabel36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAxisLabel_IAxisLabel), "CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>", __Args);
            return (CSmartPtr_CAxisLabel_IAxisLabel)__RetVal;
        }

        /// <summary>
        /// No orientation is passed here. The result is cast to the text-rectangle smart-pointer
        /// wrapper named in the native type string.
        /// </summary>
        public virtual unsafe CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSPTitleRectangle", GetSPTitleRectangle37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CTextRectangle_ITextRectangle), "CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>", __Args);
            return (CSmartPtr_CTextRectangle_ITextRectangle)__RetVal;
        }
    }
}
