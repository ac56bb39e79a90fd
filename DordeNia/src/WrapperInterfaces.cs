/*
 * Two managed wrappers each hold a raw pointer to a native object and pass every public call
 * through the inherited CallNative helper. Each forwarded call packs its arguments into an object
 * array and hands CallNative the stored pointer, the native method name, a freshly built list of
 * native parameter type names, its own MethodInfo, and the managed and native return types. It
 * then casts the boxed result. For ref parameters, the array entries are copied back to the caller
 * after the call. The pointer comes from a constructor or SetIFReference and is passed unchanged
 * to every forwarded call.
 */
using System;
using System.Collections.Generic;

namespace DordeNia {
    /// <summary>
    /// Wraps a native zoom rectangle through the raw pointer in Reference. The wrapper only stores
    /// the pointer: no constructor here allocates or copies the native object.
    /// </summary>
    public class CIZoomRect : CWrapperHelper, IZoomRect {
        /// <summary>
        /// Every forwarded method reads this field at call time, so a new value written here or
        /// through SetIFReference takes effect on the next call. The field is public, so code
        /// outside the class can also replace it.
        /// </summary>
        public unsafe CalteVik.IZoomRect* Reference;

        /// <summary>
        /// Of the three constructors, only this one starts without an object. The other two bind
        /// the pointer they are given.
        /// </summary>
        public unsafe CIZoomRect()
        {
            // The release flag is set only after the pointer is stored. If the assignment throws
            // first, the finally block sees it still false and disposes the partly built wrapper.
            bool release = false;
            try
            {
                // Starts with a null pointer. Calls made through Reference must wait until
                // SetIFReference supplies a real object.
                Reference = (CalteVik.IZoomRect*)0;
                release= true;
            }
            finally
            {
                if (!release) Dispose(true);
            }
        }
        /// <summary>
        /// A zero IntPtr gives a null pointer from ToPointer, which leaves the wrapper in the same
        /// unbound state as the parameterless constructor.
        /// </summary>
        public unsafe CIZoomRect(System.IntPtr Arg)
        {
            bool release = false;
            try
            {
                // The IntPtr is taken as it stands, with no type check. The caller must pass the
                // address of an IZoomRect, or later calls read memory of the wrong layout.
                Reference = (CalteVik.IZoomRect*)Arg.ToPointer();
                release = true;
            }
            finally
            {
                if(!release) Dispose(true);
            }
        }
        /// <summary>
        /// The cast repeats the parameter's own type and changes nothing. A null argument leaves
        /// the wrapper unbound, just like the parameterless constructor.
        /// </summary>
        public unsafe CIZoomRect(CalteVik.IZoomRect* Arg)
        {
            bool release = false;
            try
            {
                Reference = (CalteVik.IZoomRect*)Arg;
                release = true;
            }
            finally
            {
                if(!release) Dispose(true);
            }
        }
        /// <summary>
        /// Swaps the wrapped pointer with no release of the old one. Whoever owns the previous
        /// native object stays responsible for it.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IZoomRect* Arg)
        {
            // There is no null check, so passing null returns the wrapper to its unbound state and
            // later calls hand CallNative a null pointer.
            Reference = (CalteVik.IZoomRect*)Arg;
        }

        /// <summary>
        /// Each _Signature method lists the native parameter type names of one wrapped call, in
        /// declaration order. The number in the name gives the call's position, so adding or
        /// reordering entries changes that numbering. An empty list means the call takes no
        /// parameters.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            // A new list is built on every call. Anything CallNative does to one returned list
            // therefore cannot carry over into the next call. Return types never appear in these
            // lists: each public method passes them to CallNative separately, as a Type and a
            // native name.
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> ContextGroup1_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> DisplayObject2_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> LayoutableObject3_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetLineStyle4_Signature()
        {
            List<string> lResult = new List<string>();
            // The native char* pairs with the managed String pStyleId of SetLineStyle. The same
            // entry appears in SetFillStyle6 and SetOuterBorderStyle20. The three style getters
            // pass char* as their native return type instead.
            lResult.Add("char*");
            
            return lResult;
        }
        private List<string> GetLineStyle5_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetFillStyle6_Signature()
        {
            List<string> lResult = new List<string>();
            // This entry matches SetLineStyle4 exactly. Only the method name passed to CallNative
            // tells the two style setters apart.
            lResult.Add("char*");
            
            return lResult;
        }
        private List<string> GetFillStyle7_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetPosition8_Signature()
        {
            List<string> lResult = new List<string>();
            // Two float points, the same pair that GetPosition9 and GetZoomPosition10 list, so
            // position setters and getters stay symmetric.
            lResult.Add("CalteVik::CPoint<float>");
            lResult.Add("CalteVik::CPoint<float>");
            
            return lResult;
        }
        private List<string> GetPosition9_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::CPoint<float>");
            lResult.Add("CalteVik::CPoint<float>");
            
            return lResult;
        }
        private List<string> GetZoomPosition10_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::CPoint<float>");
            lResult.Add("CalteVik::CPoint<float>");
            
            return lResult;
        }
        private List<string> SetValues11_Signature()
        {
            List<string> lResult = new List<string>();
            // Value coordinates use double points, unlike the float pixel positions above. Mixing
            // the two types breaks the match with the native call.
            lResult.Add("CalteVik::CPoint<double>");
            lResult.Add("CalteVik::CPoint<double>");
            
            return lResult;
        }
        private List<string> GetValues12_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::CPoint<double>");
            lResult.Add("CalteVik::CPoint<double>");
            
            return lResult;
        }
        private List<string> GetZoomValues13_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::CPoint<double>");
            lResult.Add("CalteVik::CPoint<double>");
            
            return lResult;
        }
        private List<string> SetBlocking14_Signature()
        {
            List<string> lResult = new List<string>();
            // Nested enum types are written with their full native scope, as the native
            // declaration spells them.
            lResult.Add("CalteVik::IZoomRect::Blocking");
            
            return lResult;
        }
        private List<string> GetBlocking15_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetZoomMode16_Signature()
        {
            List<string> lResult = new List<string>();
            // This uses the same scoped spelling as SetBlocking14. GetZoomMode passes this exact
            // string as its native return type, so a change to the native enum's name must be made
            // in both places.
            lResult.Add("CalteVik::IZoomRect::ZoomMode");
            
            return lResult;
        }
        private List<string> GetZoomMode17_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetInvertedDrawMode18_Signature()
        {
            List<string> lResult = new List<string>();
            // The managed bool of SetInvertedDrawMode goes in under this entry, boxed as a bool.
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetInvertedDrawMode19_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetOuterBorderStyle20_Signature()
        {
            List<string> lResult = new List<string>();
            // This is the third string-taking setter, built the same way as SetLineStyle4 and
            // SetFillStyle6.
            lResult.Add("char*");
            
            return lResult;
        }
        private List<string> GetOuterBorderStyle21_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }

        /// <summary>
        /// BaseObject, ContextGroup, DisplayObject and LayoutableObject take no arguments. Each
        /// passes the full native template spelling of its smart pointer as the native return type
        /// and casts the result to the matching managed type. The cast throws if CallNative returns
        /// an object of another type.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            // In every forwarded method, the argument array has one entry per signature string, in
            // the same order. Here both are empty.
            object[] __Args = new object[] { };
            // GetCurrentMethod returns this base method's MethodInfo, even when the call arrives
            // from an override through base, so CallNative sees the declaring wrapper's method.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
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

        public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
            return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
        }

        public virtual unsafe bool SetLineStyle(String pStyleId)
        {
            // A null pStyleId is placed in the array as null. Nothing in this method checks or
            // converts it before CallNative receives it.
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // This is an unboxing cast. If CallNative returns null or a boxed value that is not a
            // bool, this line throws rather than yielding false.
            return (bool)__RetVal;
        }

        public virtual unsafe String GetLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            // A cast to String lets a null result through. GetLineStyle can therefore return null
            // in a case where the bool-returning methods would throw instead.
            return (String)__RetVal;
        }

        public virtual unsafe bool SetFillStyle(String pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetFillStyle", SetFillStyle6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // This has the same unboxing rule as SetLineStyle: a null or non-bool result throws
            // here.
            return (bool)__RetVal;
        }

        public virtual unsafe String GetFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            // Like GetLineStyle, this returns null unchanged if CallNative yields null.
            return (String)__RetVal;
        }

        public virtual unsafe bool SetPosition(ref CPoint_float pos1, ref CPoint_float pos2)
        {
            // The incoming points go into the array first. After the call, whatever CallNative
            // left in entries 0 and 1 is written back to the caller's variables, so an entry
            // replaced during the call reaches the caller.
            object[] __Args = new object[] { pos1, pos2 };
            object __RetVal = CallNative(Reference, "SetPosition", SetPosition8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The copy-back runs even though this is a setter, so pos1 and pos2 can come back
            // altered. If CallNative throws, this line is skipped and the caller's variables keep
            // what they held.
            pos1 = (CPoint_float)__Args[0]; pos2 = (CPoint_float)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetPosition(ref CPoint_float pos1, ref CPoint_float pos2)
        {
            // Although this is a getter, it still sends the caller's current pos1 and pos2 in the
            // array. Results reach the caller only through the copy-back on the following line.
            // The bool from CallNative is returned separately.
            object[] __Args = new object[] { pos1, pos2 };
            object __RetVal = CallNative(Reference, "GetPosition", GetPosition9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            pos1 = (CPoint_float)__Args[0]; pos2 = (CPoint_float)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetZoomPosition(ref CPoint_float leftTop, ref CPoint_float rightBottom)
        {
            object[] __Args = new object[] { leftTop, rightBottom };
            object __RetVal = CallNative(Reference, "GetZoomPosition", GetZoomPosition10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // leftTop is read from entry 0 and rightBottom from entry 1. Swapping the indices
            // would swap the corners handed back to the caller.
            leftTop = (CPoint_float)__Args[0]; rightBottom = (CPoint_float)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetValues(ref CPoint_double pos1, ref CPoint_double pos2)
        {
            // This follows the same flow as SetPosition, but the points are double points that
            // match SetValues11, not float ones.
            object[] __Args = new object[] { pos1, pos2 };
            object __RetVal = CallNative(Reference, "SetValues", SetValues11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            pos1 = (CPoint_double)__Args[0]; pos2 = (CPoint_double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetValues(ref CPoint_double val1, ref CPoint_double val2)
        {
            object[] __Args = new object[] { val1, val2 };
            object __RetVal = CallNative(Reference, "GetValues", GetValues12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // val1 and val2 are overwritten from entries 0 and 1, as in GetPosition.
            val1 = (CPoint_double)__Args[0]; val2 = (CPoint_double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetZoomValues(ref CPoint_double leftTop, ref CPoint_double rightBottom)
        {
            object[] __Args = new object[] { leftTop, rightBottom };
            object __RetVal = CallNative(Reference, "GetZoomValues", GetZoomValues13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // As in GetZoomPosition, entry 0 goes to leftTop and entry 1 to rightBottom.
            leftTop = (CPoint_double)__Args[0]; rightBottom = (CPoint_double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetBlocking(Blocking eBlocking)
        {
            // eBlocking goes in boxed as the managed enum value. No conversion to the native enum
            // happens in this method, and pairing with the native type rests only on
            // SetBlocking14.
            object[] __Args = new object[] { eBlocking };
            object __RetVal = CallNative(Reference, "SetBlocking", SetBlocking14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe Blocking GetBlocking()
        {
            object[] __Args = new object[] { };
            // The native return type is the scoped enum name, not bool. The unboxing cast to
            // Blocking throws if CallNative returns null.
            object __RetVal = CallNative(Reference, "GetBlocking", GetBlocking15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Blocking), "CalteVik::IZoomRect::Blocking", __Args);
            return (Blocking)__RetVal;
        }

        public virtual unsafe bool SetZoomMode(ZoomMode eZoomMode)
        {
            object[] __Args = new object[] { eZoomMode };
            // SetZoomMode has the same shape as SetBlocking, with the managed ZoomMode value as
            // the single entry.
            object __RetVal = CallNative(Reference, "SetZoomMode", SetZoomMode16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe ZoomMode GetZoomMode()
        {
            object[] __Args = new object[] { };
            // As in GetBlocking, the result is unboxed to the managed enum and a null result
            // throws.
            object __RetVal = CallNative(Reference, "GetZoomMode", GetZoomMode17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ZoomMode), "CalteVik::IZoomRect::ZoomMode", __Args);
            return (ZoomMode)__RetVal;
        }

        public virtual unsafe bool SetInvertedDrawMode(bool bInvertedDrawMode)
        {
            object[] __Args = new object[] { bInvertedDrawMode };
            object __RetVal = CallNative(Reference, "SetInvertedDrawMode", SetInvertedDrawMode18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetInvertedDrawMode()
        {
            object[] __Args = new object[] { };
            // The getter's native return type is bool and its signature list is empty.
            object __RetVal = CallNative(Reference, "GetInvertedDrawMode", GetInvertedDrawMode19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetOuterBorderStyle(String pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            // This is the third string-taking setter. A null pStyleId is forwarded as null, as in
            // SetLineStyle.
            object __RetVal = CallNative(Reference, "SetOuterBorderStyle", SetOuterBorderStyle20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe String GetOuterBorderStyle()
        {
            object[] __Args = new object[] { };
            // The String cast passes a null result through, as GetLineStyle does.
            object __RetVal = CallNative(Reference, "GetOuterBorderStyle", GetOuterBorderStyle21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }
    }

    /// <summary>
    /// Wraps a native two-dimensional double array, referenced as CalteVik.bq. It follows the same
    /// pointer and disposal rules as CIZoomRect.
    /// </summary>
    public class CIData2DimArray_double : CWrapperHelper, IData2DimArray_double {
        /// <summary>
        /// Every method of this class passes this pointer as the first CallNative argument. It is
        /// read anew on each call.
        /// </summary>
        public unsafe CalteVik.bq* Reference;

        /// <summary>
        /// This constructor leaves the wrapper unbound until SetIFReference or a direct write to
        /// Reference supplies a pointer.
        /// </summary>
        public unsafe CIData2DimArray_double()
        {
            // As in CIZoomRect, Dispose(true) runs only when storing the pointer throws before
            // release is set.
            bool release = false;
            try
            {
                Reference = (CalteVik.bq*)0;
                release= true;
            }
            finally
            {
                if (!release) Dispose(true);
            }
        }
        /// <summary>
        /// A zero IntPtr gives a null pointer and therefore an unbound wrapper.
        /// </summary>
        public unsafe CIData2DimArray_double(System.IntPtr Arg)
        {
            bool release = false;
            try
            {
                // The address must point to a CalteVik.bq. It is reinterpreted without a check.
                Reference = (CalteVik.bq*)Arg.ToPointer();
                release = true;
            }
            finally
            {
                if(!release) Dispose(true);
            }
        }
        /// <summary>
        /// The argument is stored as given. A null pointer leaves the wrapper unbound, as with the
        /// parameterless constructor.
        /// </summary>
        public unsafe CIData2DimArray_double(CalteVik.bq* Arg)
        {
            bool release = false;
            try
            {
                Reference = (CalteVik.bq*)Arg;
                release = true;
            }
            finally
            {
                if(!release) Dispose(true);
            }
        }
        /// <summary>
        /// Replaces the pointer without releasing the previous native array.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.bq* Arg)
        {
            // There is no null check: passing null leaves later calls with a null pointer.
            Reference = (CalteVik.bq*)Arg;
        }

        /// <summary>
        /// Signatures 0 through 16 are declared together here, while their public methods come
        /// after GetDataStartYIndex. Signatures 17 through 30 sit next to their methods. The
        /// numbers form one sequence across both groups, so a new entry in either group shifts the
        /// numbers that follow it.
        /// </summary>
        private List<string> SetEvaluationType0_Signature()
        {
            List<string> lResult = new List<string>();
            // This names a native enum scoped under IMeasData. It pairs with the managed
            // ParameterEvaluation argument of SetEvaluationType.
            lResult.Add("CalteVik::IMeasData::ParameterEvaluation");
            
            return lResult;
        }
        private List<string> SetIndexCount1_Signature()
        {
            List<string> lResult = new List<string>();
            // Three unsigned counts followed by two flags. GetIndexCount2 lists the same three
            // counts without the flags, so the first three entries of both lists must stay in the
            // same order.
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            lResult.Add("bool");
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetIndexCount2_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            
            return lResult;
        }
        private List<string> SetReservedDataCount3_Signature()
        {
            List<string> lResult = new List<string>();
            // One count and two flags, mirroring the tail of SetIndexCount1.
            lResult.Add("unsigned int");
            lResult.Add("bool");
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetReservedDataCount4_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetRingbufferMode5_Signature()
        {
            List<string> lResult = new List<string>();
            // A single flag is listed here. SetRingbufferMode passes a managed Boolean, which is
            // the same type as bool.
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetRingbufferMode6_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetRingbufferCapacity7_Signature()
        {
            List<string> lResult = new List<string>();
            // A count comes first, then a flag, in the order SetRingbufferCapacity places Arg1 and
            // Arg2 in its array.
            lResult.Add("unsigned int");
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetRingbufferCapacity8_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> AppendNewRows9_Signature()
        {
            List<string> lResult = new List<string>();
            // A double value first, then an unsigned count. This order differs from SetValue10, so
            // the two calls must not be listed interchangeably.
            lResult.Add("double");
            lResult.Add("unsigned int");
            
            return lResult;
        }
        private List<string> SetValue10_Signature()
        {
            List<string> lResult = new List<string>();
            // Two unsigned indices, then the double value stored at that cell.
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            lResult.Add("double");
            
            return lResult;
        }
        private List<string> SetAxisType11_Signature()
        {
            List<string> lResult = new List<string>();
            // The scoped ICoreTypes name is repeated as the native return type of GetAxisType.
            // Both strings must spell the enum the same way.
            lResult.Add("CalteVik::ICoreTypes::AxisType");
            
            return lResult;
        }
        private List<string> GetAxisType12_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetScaleType13_Signature()
        {
            List<string> lResult = new List<string>();
            // The same pairing applies here: GetScaleType passes this exact scoped name as its
            // native return type.
            lResult.Add("CalteVik::ICoreTypes::ScaleType");
            
            return lResult;
        }
        private List<string> GetScaleType14_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetNotANumberValue15_Signature()
        {
            List<string> lResult = new List<string>();
            // This single double is the value that SetNotANumberValue forwards.
            // GetNotANumberValue16 is empty and uses double as its native return type.
            lResult.Add("double");
            
            return lResult;
        }
        private List<string> GetNotANumberValue16_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }

        /// <summary>
        /// From here on the lists use the fully qualified List type and a local named Signature.
        /// The result is the same List&lt;string&gt; as in the methods above.
        /// </summary>
        private System.Collections.Generic.List<string> Set2DimValues17_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            // The double* entry pairs with the managed double[] of the overload below. The
            // List<double> overload uses Set2DimValues18, whose first entry names
            // std::vector<double> instead. Both overloads send the same method name, so this first
            // string and the array contents are the only differences in their CallNative calls.
            Signature.Add("double*");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// The array comes first, followed by five unsigned ints in parameter order. For example,
        /// uXOffset 2, uXCount 3, uYOffset 0, uYCount 4 and uPadByteCount 0 land in entries 1 to 5
        /// as 2, 3, 0, 4, 0, matching the five unsigned int strings.
        /// </summary>
        public virtual unsafe bool Set2DimValues(ref double[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
        {
            // Values enters the array as a reference to the caller's array. If elements are
            // changed in place during the call, the caller sees them before the copy-back.
            object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
            object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Writing entry 0 back to Values leaves the caller's variable referring to whatever
            // sits in entry 0 after the call. That can be a different instance, or null if entry 0
            // was cleared.
            Values = (double[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> Set2DimValues18_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<double,std::allocator<double> >");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool Set2DimValues(ref List<double> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
        {
            object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
            // This has the same six-entry layout as the array overload. Only the container type
            // and the first signature string differ.
            object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<double>)__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount19_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("double*");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// This shares Set2DimValues' argument layout and signature strings exactly. The only
        /// difference is the method name passed to CallNative.
        /// </summary>
        public virtual unsafe bool Set2DimValuesAndAdjustCount(ref double[] Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
        {
            object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
            object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (double[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount20_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<double,std::allocator<double> >");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// This is the List&lt;double&gt; form of Set2DimValuesAndAdjustCount. Its signature starts
        /// with the std::vector entry, as in Set2DimValues18.
        /// </summary>
        public virtual unsafe bool Set2DimValuesAndAdjustCount(ref List<double> Values, uint uXOffset, uint uXCount, uint uYOffset, uint uYCount, uint uPadByteCount)
        {
            object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
            object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<double>)__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> Overwrite2DimValues21_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("double*");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("double");
            return Signature;
        }

        /// <summary>
        /// There are nine entries in this order: the source values, uSrcCountX, the source X and Y
        /// offsets, the destination X and Y offsets, the X and Y counts to copy, and fillValue
        /// last. That gives the pointer entry, seven unsigned ints and one double, as
        /// Overwrite2DimValues21 lists them.
        /// </summary>
        public virtual unsafe bool Overwrite2DimValues(ref double[] Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, double fillValue)
        {
            object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
            object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Only the values container is copied back. The eight scalar arguments are passed by
            // value and never returned.
            Values = (double[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> Overwrite2DimValues22_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<double,std::allocator<double> >");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            Signature.Add("double");
            return Signature;
        }

        /// <summary>
        /// This has the same nine-entry layout as the array overload, with the std::vector entry of
        /// Overwrite2DimValues22 first.
        /// </summary>
        public virtual unsafe bool Overwrite2DimValues(ref List<double> Values, uint uSrcCountX, uint uSrcOffsetX, uint uSrcOffsetY, uint uDestOffsetX, uint uDestOffsetY, uint uCountToCopyX, uint uCountToCopyY, double fillValue)
        {
            object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
            object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<double>)__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetRowValues23_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("double*");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Only X and Y offsets go along with the values. No explicit count is among the arguments.
        /// </summary>
        public virtual unsafe bool SetRowValues(ref double[] Values, uint uXOffset, uint uYOffset)
        {
            object[] __Args = new object[] { Values, uXOffset, uYOffset };
            object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (double[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetRowValues24_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<double,std::allocator<double> >");
            Signature.Add("unsigned int");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// The List&lt;double&gt; overload uses the same three-entry layout, with SetRowValues24
        /// naming std::vector first.
        /// </summary>
        public virtual unsafe bool SetRowValues(ref List<double> Values, uint uXOffset, uint uYOffset)
        {
            object[] __Args = new object[] { Values, uXOffset, uYOffset };
            object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<double>)__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> AppendRowValues25_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("double*");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// uRowCount is the only number sent with the values. The array is returned through entry
        /// 0, as in Set2DimValues.
        /// </summary>
        public virtual unsafe bool AppendRowValues(ref double[] Values, uint uRowCount)
        {
            object[] __Args = new object[] { Values, uRowCount };
            object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (double[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> AppendRowValues26_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<double,std::allocator<double> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// This is the List&lt;double&gt; form, paired with AppendRowValues26.
        /// </summary>
        public virtual unsafe bool AppendRowValues(ref List<double> Values, uint uRowCount)
        {
            object[] __Args = new object[] { Values, uRowCount };
            object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<double>)__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> PrependRowValues27_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("double*");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// This differs from AppendRowValues only in the method name and signature method given to
        /// CallNative. The argument layout is the same.
        /// </summary>
        public virtual unsafe bool PrependRowValues(ref double[] Values, uint uRowCount)
        {
            object[] __Args = new object[] { Values, uRowCount };
            object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (double[])__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> PrependRowValues28_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("std::vector<double,std::allocator<double> >");
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// This is the List&lt;double&gt; form of PrependRowValues, paired with PrependRowValues28.
        /// </summary>
        public virtual unsafe bool PrependRowValues(ref List<double> Values, uint uRowCount)
        {
            object[] __Args = new object[] { Values, uRowCount };
            object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Values = (List<double>)__Args[0];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetDataStartYIndex29_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int");
            return Signature;
        }

        /// <summary>
        /// Void methods pass typeof(void) and the native name void, and ignore CallNative's result.
        /// The caller learns of a failure only if CallNative throws.
        /// </summary>
        public virtual unsafe void SetDataStartYIndex(uint uStartYIndex)
        {
            object[] __Args = new object[] { uStartYIndex };
            CallNative(Reference, "SetDataStartYIndex", SetDataStartYIndex29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        private System.Collections.Generic.List<string> GetDataStartYIndex30_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            return Signature;
        }

        public virtual unsafe uint GetDataStartYIndex()
        {
            object[] __Args = new object[] { };
            // The uint cast is an unboxing cast, so a null result from CallNative throws here.
            object __RetVal = CallNative(Reference, "GetDataStartYIndex", GetDataStartYIndex30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        /// <summary>
        /// This uses signature 0 from the group declared near the top of the class. Its number is
        /// independent of where this method sits.
        /// </summary>
        public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The parameters are named only Arg1 to Arg5, so their meaning comes from position.
        /// Callers must keep to the order of SetIndexCount1: three counts, then two flags.
        /// </summary>
        public virtual unsafe bool SetIndexCount(uint Arg1, uint Arg2, uint Arg3, bool Arg4, bool Arg5)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5 };
            object __RetVal = CallNative(Reference, "SetIndexCount", SetIndexCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The caller's three values are sent in, then overwritten from entries 0 to 2. With inputs
        /// 0, 0, 0 and entries left unchanged by CallNative, the caller gets back 0, 0, 0.
        /// </summary>
        public virtual unsafe void GetIndexCount(ref uint Arg1, ref uint Arg2, ref uint Arg3)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3 };
            CallNative(Reference, "GetIndexCount", GetIndexCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Each entry is unboxed to uint, so any entry that CallNative sets to null makes this
            // line throw, and the remaining variables stay unchanged.
            Arg1 = (uint)__Args[0]; Arg2 = (uint)__Args[1]; Arg3 = (uint)__Args[2];
        }

        /// <summary>
        /// One count and two flags in positional order, matching SetReservedDataCount3.
        /// </summary>
        public virtual unsafe bool SetReservedDataCount(uint Arg1, bool Arg2, bool Arg3)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3 };
            object __RetVal = CallNative(Reference, "SetReservedDataCount", SetReservedDataCount3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe uint GetReservedDataCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetReservedDataCount", GetReservedDataCount4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            // The uint result is unboxed, with the same null rule as GetDataStartYIndex.
            return (uint)__RetVal;
        }

        public virtual unsafe void SetRingbufferMode(Boolean Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            // This is a void call with one flag. The value of Arg1 reaches CallNative boxed as a
            // bool.
            CallNative(Reference, "SetRingbufferMode", SetRingbufferMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetRingbufferMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRingbufferMode", GetRingbufferMode6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetRingbufferCapacity(uint Arg1, bool Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            // The capacity and its flag are sent in that order, and no result is returned to the
            // caller.
            CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe uint GetRingbufferCapacity()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        /// <summary>
        /// Because the array is typed object, swapping Arg1 and Arg2 here would still compile. The
        /// mismatch with AppendNewRows9 would then reach CallNative unnoticed.
        /// </summary>
        public virtual unsafe bool AppendNewRows(double Arg1, uint Arg2)
        {
            object[] __Args = new object[] { Arg1, Arg2 };
            object __RetVal = CallNative(Reference, "AppendNewRows", AppendNewRows9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetValue(uint Arg1, uint Arg2, double Arg3)
        {
            object[] __Args = new object[] { Arg1, Arg2, Arg3 };
            // Arg1 and Arg2 take the two unsigned slots and Arg3 the double. As in AppendNewRows,
            // the compiler does not check this order.
            object __RetVal = CallNative(Reference, "SetValue", SetValue10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetAxisType(AxisType Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            // The managed AxisType value is boxed as itself and paired with the ICoreTypes enum
            // named in SetAxisType11.
            CallNative(Reference, "SetAxisType", SetAxisType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe AxisType GetAxisType()
        {
            object[] __Args = new object[] { };
            // The result is unboxed to AxisType, which throws if CallNative returns null.
            object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
            return (AxisType)__RetVal;
        }

        public virtual unsafe void SetScaleType(ScaleType Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            // This is the same void pattern as SetAxisType, using the scale enum from
            // SetScaleType13.
            CallNative(Reference, "SetScaleType", SetScaleType13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe ScaleType GetScaleType()
        {
            object[] __Args = new object[] { };
            // The unboxing cast to ScaleType throws on a null result.
            object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
            return (ScaleType)__RetVal;
        }

        public virtual unsafe void SetNotANumberValue(double Arg1)
        {
            object[] __Args = new object[] { Arg1 };
            // The double is passed as is. Nothing here treats a NaN input differently from any
            // other value.
            CallNative(Reference, "SetNotANumberValue", SetNotANumberValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe double GetNotANumberValue()
        {
            object[] __Args = new object[] { };
            // The result is unboxed to double. A null or non-double result throws instead of
            // returning a default.
            object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }
    }
}
