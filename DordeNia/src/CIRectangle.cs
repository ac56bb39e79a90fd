/*
 * Wraps a native rectangle in two layers. CIRectangle forwards each interface method to the
 * inherited CallNative using the stored IRectangle pointer, with the same argument packing,
 * signature lookup and ref read-back used elsewhere. Its methods cover fill and border styles, the
 * four edge values for one rectangle or for an indexed series, inverted drawing, and minimum
 * sizes. CSmartPtr_CRectangle_IRectangle extends it by owning a copy of a native smart pointer
 * block in unmanaged memory. AttachSmartPtr and TakeSmartPtr install a block and point the base
 * Reference at the object inside it, ReleaseSmartPtr frees the block, and ReleaseUnmanaged runs
 * that release before the base cleanup.
 */
using System;
using System.Collections.Generic;

namespace DordeNia {
    /// <summary>
    /// Wraps a raw CalteVik.IRectangle pointer. Each *_Signature method returns the native parameter
    /// types of one method as text, in parameter order. An empty list means the method takes no
    /// parameters.
    /// </summary>
    public class CIRectangle : CWrapperHelper, IRectangle {
        /// <summary>
        /// Target of every CallNative in CIRectangle. In CSmartPtr_CRectangle_IRectangle it is
        /// filled from m_pObject of the copied smart pointer block rather than passed in by the
        /// caller.
        /// </summary>
        public unsafe CalteVik.IRectangle* Reference;
        /// <summary>
        /// Starts with a null native pointer. Nothing can be reached through this wrapper until
        /// SetIFReference supplies a pointer.
        /// </summary>
        public unsafe CIRectangle() {
            // The flag is set only after the assignment completes, so the finally block disposes
            // the base only when the try body throws first.
            bool mustDispose = false;
            try {
                this.Reference = (CalteVik.IRectangle*)0;
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// IntPtr.Zero yields a null Reference, the same state the parameterless constructor
        /// leaves.
        /// </summary>
        public unsafe CIRectangle(IntPtr Arg) {
            bool mustDispose = false;
            try { 
                // The address is reinterpreted as an IRectangle pointer with no check of what it
                // actually points to.
                this.Reference = (CalteVik.IRectangle*)Arg.ToPointer();
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Stores Arg unchanged; no copy of the native object is made.
        /// </summary>
        public unsafe CIRectangle(CalteVik.IRectangle* Arg) {
            bool mustDispose = false;
            try { 
                this.Reference = Arg;
                mustDispose = true;
            }
            finally { 
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Only overwrites the pointer; the object held before is neither released nor disposed
        /// here.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IRectangle* Arg) { this.Reference = Arg; }

        // IFBaseObject IFContextGroup IFDisplayObject IFLayoutableObject 
        private List<String> BaseObject0_Signature() { return new List< String >(); }

        private List<String> ContextGroup1_Signature() { return new List< String >(); }

        private List<String> DisplayObject2_Signature() { return new List< String >(); }

        private List<String> LayoutableObject3_Signature() { return new List< String >(); }

        /// <summary>
        /// Each call builds a new list, so a caller may change the result without affecting later
        /// calls.
        /// </summary>
        private List<String> SetFillStyle4_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> GetFillStyle5_Signature() { return new List< String >(); }

        private List<String> SetBorderStyle6_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> GetBorderStyle7_Signature() { return new List< String >(); }

        /// <summary>
        /// The four edge setters each take one double, while the matching Value getters take no
        /// parameters.
        /// </summary>
        private List<String> SetValueLeft8_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("double");
            return arguments; 
        }

        private List<String> SetValueTop9_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("double");
            return arguments; 
        }

        private List<String> SetValueRight10_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("double");
            return arguments; 
        }

        private List<String> SetValueBottom11_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("double");
            return arguments; 
        }

        private List<String> ValueLeft12_Signature() { return new List< String >(); }

        private List<String> ValueRight13_Signature() { return new List< String >(); }

        private List<String> ValueTop14_Signature() { return new List< String >(); }

        private List<String> ValueBottom15_Signature() { return new List< String >(); }

        private List<String> SetInvertedDrawMode16_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("bool");
            return arguments; 
        }

        private List<String> GetInvertedDrawMode17_Signature() { return new List< String >(); }

        private List<String> SetOuterBorderStyle18_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> GetOuterBorderStyle19_Signature() { return new List< String >(); }

        private List<String> SetInvertedDrawMaskAll20_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("bool");
            return arguments; 
        }

        private List<String> GetInvertedDrawMaskAll21_Signature() { return new List< String >(); }

        /// <summary>
        /// CQuantity is recorded by value, not as a pointer like the char* style setters.
        /// </summary>
        private List<String> SetMinWidth22_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CQuantity");
            return arguments; 
        }

        private List<String> GetMinWidth23_Signature() { return new List< String >(); }

        private List<String> SetMinHeight24_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CQuantity");
            return arguments; 
        }

        private List<String> GetMinHeight25_Signature() { return new List< String >(); }

        private System.Collections.Generic.List<string> SetAllValues26_Signature()
        {
            // Four doubles in the order left, top, right, bottom, which is the order SetAllValues
            // builds its argument array in.
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            return Signature;
        }

        public virtual unsafe bool SetAllValues(double dLeft, double dTop, double dRight, double dBottom)
        {
            // The array and the signature list are built in the same order, so position i of one
            // describes position i of the other; nothing is read back because no parameter is ref.
            object[] __Args = new object[] { dLeft, dTop, dRight, dBottom };
            object __RetVal = CallNative(Reference, "SetAllValues", SetAllValues26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetAllValuesAtIndex27_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            // The index leads, the four edges follow, and the select state comes last as int;
            // SetAllValuesAtIndex fills its array in this same order.
            Signature.Add("unsigned int");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("int");
            return Signature;
        }

        public virtual unsafe bool SetAllValuesAtIndex(uint uIndex, double dLeft, double dTop, double dRight, double dBottom, int iSelectState)
        {
            // Six boxed values, one per signature entry. uIndex is boxed as uint to line up with
            // the unsigned int entry.
            object[] __Args = new object[] { uIndex, dLeft, dTop, dRight, dBottom, iSelectState };
            object __RetVal = CallNative(Reference, "SetAllValuesAtIndex", SetAllValuesAtIndex27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> GetAllValues28_Signature()
        {
            // The getter lists the same four doubles as SetAllValues because the values come back
            // through these parameters, not through the return value.
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            return Signature;
        }

        public virtual unsafe bool GetAllValues(ref double dLeft, ref double dTop, ref double dRight, ref double dBottom)
        {
            // The caller's current values seed the array. After the call, slots 0 to 3 are copied
            // back, so any value CallNative leaves in a slot replaces the caller's variable before
            // the bool result is returned.
            object[] __Args = new object[] { dLeft, dTop, dRight, dBottom };
            object __RetVal = CallNative(Reference, "GetAllValues", GetAllValues28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Each unboxing needs the slot to still hold a boxed double; a value of any other type
            // would throw here.
            dLeft = (double)__Args[0]; dTop = (double)__Args[1]; dRight = (double)__Args[2]; dBottom = (double)__Args[3];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> GetAllValuesAtIndex29_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            // Because the unsigned int index comes first, the output values start at position 1
            // rather than 0.
            Signature.Add("unsigned int");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("double");
            Signature.Add("int");
            return Signature;
        }

        public virtual unsafe bool GetAllValuesAtIndex(uint uIndex, ref double dLeft, ref double dTop, ref double dRight, ref double dBottom, ref int iSelectState)
        {
            object[] __Args = new object[] { uIndex, dLeft, dTop, dRight, dBottom, iSelectState };
            // With __Args = {uIndex, l, t, r, b, s}, the read-back on the next line skips slot 0.
            // dLeft comes from slot 1 and iSelectState from slot 5. Reading slot 0 into dLeft
            // would fail, because uIndex is boxed as uint and cannot unbox to double.
            object __RetVal = CallNative(Reference, "GetAllValuesAtIndex", GetAllValuesAtIndex29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            dLeft = (double)__Args[1]; dTop = (double)__Args[2]; dRight = (double)__Args[3]; dBottom = (double)__Args[4]; iSelectState = (int)__Args[5];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetAllValueArrays30_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            // Each edge is passed as a pointer to doubles and the states as a pointer to ints, so
            // the native side receives whole arrays rather than single values.
            Signature.Add("double*");
            Signature.Add("double*");
            Signature.Add("double*");
            Signature.Add("double*");
            Signature.Add("int*");
            return Signature;
        }

        public virtual unsafe bool SetAllValueArrays(ref double[] LeftValues, ref double[] TopValues, ref double[] RightValues, ref double[] BottomValues, ref int[] StateValues)
        {
            // The arrays go in by reference and are read back from slots 0 to 4, so even this
            // setter hands the caller whatever arrays CallNative leaves in those slots.
            object[] __Args = new object[] { LeftValues, TopValues, RightValues, BottomValues, StateValues };
            object __RetVal = CallNative(Reference, "SetAllValueArrays", SetAllValueArrays30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The casts need each slot to still hold a double[] or int[], or null.
            LeftValues = (double[])__Args[0]; TopValues = (double[])__Args[1]; RightValues = (double[])__Args[2]; BottomValues = (double[])__Args[3]; StateValues = (int[])__Args[4];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> GetAllValueArrays31_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("double*");
            Signature.Add("double*");
            Signature.Add("double*");
            Signature.Add("double*");
            Signature.Add("int*");
            return Signature;
        }

        public virtual unsafe bool GetAllValueArrays(ref double[] LeftValues, ref double[] TopValues, ref double[] RightValues, ref double[] BottomValues, ref int[] StateValues)
        {
            object[] __Args = new object[] { LeftValues, TopValues, RightValues, BottomValues, StateValues };
            // Same slot layout and read-back as SetAllValueArrays; the caller supplies the arrays
            // and gets back whatever each slot holds afterwards.
            object __RetVal = CallNative(Reference, "GetAllValueArrays", GetAllValueArrays31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            LeftValues = (double[])__Args[0]; TopValues = (double[])__Args[1]; RightValues = (double[])__Args[2]; BottomValues = (double[])__Args[3]; StateValues = (int[])__Args[4];
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> SetRectangleCount32_Signature()
        {
            // A single unsigned int. GetRectangleCount's list is empty because its count comes
            // back as the return value.
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            Signature.Add("unsigned int");
            return Signature;
        }

        public virtual unsafe bool SetRectangleCount(uint uCount)
        {
            object[] __Args = new object[] { uCount };
            // uCount is boxed as uint to match the unsigned int entry; a C# int would box as a
            // different type.
            object __RetVal = CallNative(Reference, "SetRectangleCount", SetRectangleCount32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        private System.Collections.Generic.List<string> GetRectangleCount33_Signature()
        {
            System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
            return Signature;
        }

        public virtual unsafe uint GetRectangleCount()
        {
            object[] __Args = new object[] { };
            // Unboxed as uint, in line with the native unsigned int return type passed alongside
            // it.
            object __RetVal = CallNative(Reference, "GetRectangleCount", GetRectangleCount33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // The four accessors each return a smart pointer wrapper for one of the interfaces
            // listed above the signatures, in the same order as signatures 0 to 3.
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
            // The one accessor this class has beyond the hot spot wrapper's three, paired with
            // signature 3.
            object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
            return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
        }

        public virtual unsafe void SetFillStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            // The style id is passed against the char* entry; the call has no result, so
            // CallNative's return value is ignored.
            CallNative(Reference, "SetFillStyle", SetFillStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe string GetFillStyle()
        {
            object[] __Args = new object[] { };
            // The managed return type is string while the native one is char*. The object is cast
            // to string, so a null result stays null.
            object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetBorderStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            CallNative(Reference, "SetBorderStyle", SetBorderStyle6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe string GetBorderStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBorderStyle", GetBorderStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetValueLeft(double dLeft)
        {
            object[] __Args = new object[] { dLeft };
            // Each edge setter sends one double and returns nothing, whereas SetAllValues sets all
            // four in one call and reports a bool.
            CallNative(Reference, "SetValueLeft", SetValueLeft8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetValueTop(double dTop)
        {
            object[] __Args = new object[] { dTop };
            CallNative(Reference, "SetValueTop", SetValueTop9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetValueRight(double dRight)
        {
            object[] __Args = new object[] { dRight };
            CallNative(Reference, "SetValueRight", SetValueRight10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetValueBottom(double dBottom)
        {
            object[] __Args = new object[] { dBottom };
            CallNative(Reference, "SetValueBottom", SetValueBottom11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe double ValueLeft()
        {
            object[] __Args = new object[] { };
            // The result is unboxed as double, matching the native double return type passed in.
            object __RetVal = CallNative(Reference, "ValueLeft", ValueLeft12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        public virtual unsafe double ValueRight()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ValueRight", ValueRight13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        public virtual unsafe double ValueTop()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ValueTop", ValueTop14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        public virtual unsafe double ValueBottom()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ValueBottom", ValueBottom15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        public virtual unsafe bool SetInvertedDrawMode(bool bInvertedDrawMode)
        {
            object[] __Args = new object[] { bInvertedDrawMode };
            // Unlike the style setters, the inverted-draw setters return a bool, unboxed from
            // CallNative's result.
            object __RetVal = CallNative(Reference, "SetInvertedDrawMode", SetInvertedDrawMode16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetInvertedDrawMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetInvertedDrawMode", GetInvertedDrawMode17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetOuterBorderStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            CallNative(Reference, "SetOuterBorderStyle", SetOuterBorderStyle18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe string GetOuterBorderStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetOuterBorderStyle", GetOuterBorderStyle19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetInvertedDrawMaskAll(bool bInvertedDrawMaskAll)
        {
            object[] __Args = new object[] { bInvertedDrawMaskAll };
            object __RetVal = CallNative(Reference, "SetInvertedDrawMaskAll", SetInvertedDrawMaskAll20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetInvertedDrawMaskAll()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetInvertedDrawMaskAll", GetInvertedDrawMaskAll21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetMinWidth(ref CQuantity size)
        {
            // size is a ref parameter and is read back from slot 0 even in this setter, so the
            // caller's variable takes whatever value that slot holds after the call.
            object[] __Args = new object[] { size };
            CallNative(Reference, "SetMinWidth", SetMinWidth22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            size = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetMinWidth()
        {
            object[] __Args = new object[] { };
            // The native CQuantity return value is cast to the managed CQuantity type of the same
            // name.
            object __RetVal = CallNative(Reference, "GetMinWidth", GetMinWidth23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetMinHeight(ref CQuantity size)
        {
            object[] __Args = new object[] { size };
            // Same read-back of size through slot 0 as SetMinWidth.
            CallNative(Reference, "SetMinHeight", SetMinHeight24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            size = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetMinHeight()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetMinHeight", GetMinHeight25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }
    } // public class CIRectangle

    /// <summary>
    /// Wraps the native CSmartPtr&lt;CRectangle,IRectangle&gt;. Signatures 0 to 4 belong to its
    /// constructor overloads, which differ only in their parameter lists.
    /// </summary>
    public class CSmartPtr_CRectangle_IRectangle : CIRectangle {
        /// <summary>
        /// This field hides CIRectangle.Reference. Code holding the object as CIRectangle reads the
        /// base field instead, a separate pointer that only the inherited constructors and
        /// SetIFReference assign.
        /// </summary>
        public unsafe CalteVik.bp* Reference;
        /// <summary>
        /// A char* id plus a chart display pointer, used by the two-argument constructor when it
        /// calls the native Find.
        /// </summary>
        private List<String> CSmartPtr_CRectangle_IRectangle0_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            arguments.Add("CalteVik::CChartDisplay*");
            return arguments; 
        }

        /// <summary>
        /// Used by the three-argument constructor when it calls the native Create.
        /// </summary>
        private List<String> CSmartPtr_CRectangle_IRectangle1_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            arguments.Add("char*");
            arguments.Add("CalteVik::CChartDisplay*");
            return arguments; 
        }

        private List<String> CSmartPtr_CRectangle_IRectangle2_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CPtr*");
            return arguments; 
        }

        /// <summary>
        /// Takes another smart pointer of the same template type by value, so the entry repeats the
        /// full native name of this type.
        /// </summary>
        private List<String> CSmartPtr_CRectangle_IRectangle3_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>");
            return arguments; 
        }

        /// <summary>
        /// The parameterless overload.
        /// </summary>
        private List<String> CSmartPtr_CRectangle_IRectangle4_Signature() { return new List< String >(); }

        /// <summary>
        /// Same parameter list as overload 1; the two differ only in name.
        /// </summary>
        private List<String> Create5_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            arguments.Add("char*");
            arguments.Add("CalteVik::CChartDisplay*");
            return arguments; 
        }

        private List<String> Find6_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            arguments.Add("CalteVik::CChartDisplay*");
            return arguments; 
        }

        private List<String> operator__ref7_Signature() { return new List< String >(); }

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CRectangle_IRectangle()
        {
            // Only this field needs clearing. The CIRectangle constructor has already run and left
            // base.Reference null, so the wrapper starts with neither a block to free nor an
            // object.
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CRectangle_IRectangle(System.IntPtr Arg)
        {
            // The block field is still null at this point, so AttachSmartPtr frees nothing before
            // copying the smart pointer found at Arg.
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CRectangle_IRectangle(CSmartPtr_CRectangle_IRectangle Arg)
        {
            // Reads Arg's own copied block, so the new wrapper gets a second, independent copy of
            // the same bytes, and freeing one copy leaves the other intact. A null Arg, or one
            // whose block is null, becomes IntPtr.Zero and yields an empty smart pointer.
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CRectangle_IRectangle(string pId, CChartDisplay pChartDisplay)
        {
            // No object pointer is passed because the call is not made on an existing object. The
            // wrapper CallNative returns is emptied into this one by TakeSmartPtr, and a null
            // result leaves this wrapper empty.
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CRectangle_IRectangle)CallNative(null, "Find", CSmartPtr_CRectangle_IRectangle0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CRectangle_IRectangle), "CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CRectangle_IRectangle(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            // Same pattern as the two-argument constructor, but with the native name Create and
            // signature 1.
            TakeSmartPtr((CSmartPtr_CRectangle_IRectangle)CallNative(null, "Create", CSmartPtr_CRectangle_IRectangle1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CRectangle_IRectangle), "CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>", __Args));
        }

        /// <summary>
        /// Static shorthand for the three-argument constructor, so the result is an empty wrapper,
        /// not null, when CallNative returns null.
        /// </summary>
        public static CSmartPtr_CRectangle_IRectangle Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CRectangle_IRectangle(pClassName, pId, pChartDisplay);
        }

        /// <summary>
        /// Static shorthand for the two-argument constructor; like Create, it returns an empty
        /// wrapper rather than null when nothing is found.
        /// </summary>
        public static CSmartPtr_CRectangle_IRectangle Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CRectangle_IRectangle(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IRectangle op_MemberSelection()
        {
            // base.Reference is used because this class's own Reference is the smart pointer
            // block, not the object. An empty smart pointer passes IntPtr.Zero to ConvertReturn.
            return (CIRectangle)ConvertReturn(typeof(CIRectangle), "CalteVik::IRectangle*", new System.IntPtr(base.Reference));
        }

        /// <summary>
        /// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
        /// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
        /// </summary>
        private unsafe void AttachSmartPtr(System.IntPtr Arg)
        {
            // Frees any block already held first, so attaching again does not leak the earlier
            // AllocHGlobal allocation.
            ReleaseSmartPtr();
            if (Arg == System.IntPtr.Zero)
            {
                base.Reference = null;
                return;
            }
            // The source is copied byte for byte at the size of CSmartPtrBase and then read as
            // one. The object pointer is taken from the copy, not the source, so later changes to
            // the source block are not seen here.
            int Size = sizeof(global::CalteVik.CSmartPtrBase);
            System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
            System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
            // Reference now owns the new allocation, and ReleaseSmartPtr frees it with
            // FreeHGlobal, which pairs with the AllocHGlobal above.
            Reference = (CalteVik.bp*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IRectangle*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            // SetSPBase runs only after both pointers are set, so it receives the finished block.
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CRectangle_IRectangle Other)
        {
            // Any block this wrapper holds is freed before it takes another, the same rule
            // AttachSmartPtr follows.
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            // The cast reads the CIRectangle.Reference that this class hides. Other.Reference
            // alone would give the block again, not the object.
            base.Reference = ((CIRectangle)Other).Reference;
            // Clearing Other's block field and its SetSPBase means Other's ReleaseSmartPtr later
            // finds null and does not free memory now owned here. Without this step the same
            // HGlobal block would be freed twice.
            Other.Reference = null;
            Other.SetSPBase(null);
            SetSPBase(Reference);
        }

        private unsafe void ReleaseSmartPtr()
        {
            // The null check makes the release repeatable: a second call, or a call on an empty
            // wrapper, does nothing.
            if (Reference != null)
            {
                // The base is cleared before the memory is freed, so it never holds the address of
                // a freed block.
                SetSPBase(null);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
                Reference = null;
            }
        }

        protected override unsafe void ReleaseUnmanaged()
        {
            // The smart pointer block is freed first, and then the base class's own unmanaged
            // cleanup runs.
            ReleaseSmartPtr();
            base.ReleaseUnmanaged();
        }
    } // public class CSmartPtr_CRectangle_IRectangle
} // namespace DordeNia
