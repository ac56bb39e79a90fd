/*
 * Exposes a native polar grid through getter and setter pairs that all go through the inherited
 * CallNative with Reference, the native name, a signature list from the matching private method
 * and the expected return types. Some pairs are keyed: line style, visibility and user-defined
 * data take a GridType first, and marked line visibility and label visibility take an int index.
 * List-valued members pass a List through a ref parameter in slot 0 and reassign it from that slot
 * afterwards, for setters and getters alike. Strings are passed as char* and returned as string.
 * Setters that return bool give back CallNative's result unboxed, while void setters discard it.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wrapper for the native polar grid. Reference is stored unchecked, as in the other wrappers.
    /// The *_Signature methods list parameter types in call order and are numbered 0 to 57 in
    /// declaration order.
    /// </summary>
    public class CIGridPolar : CWrapperHelper, IGridPolar
    {
        public unsafe CalteVik.IGridPolar * Reference;
        /// <summary>
        /// All three constructors pass true to the CWrapperHelper base constructor and differ only
        /// in the pointer they store.
        /// </summary>
        public unsafe CIGridPolar()
            : base(true)
        {
            // Reference stays null until SetIFReference assigns a pointer.
            Reference = null;
        }
        public unsafe CIGridPolar(IntPtr Arg)
            : base(true)
        {
            // The address is cast without validation, and IntPtr.Zero yields a null Reference.
            Reference = (CalteVik.IGridPolar *)Arg.ToPointer();
        }
        /// <summary>
        /// The pointer is stored as given, so a null Arg leaves the wrapper in the same state as
        /// the parameterless constructor.
        /// </summary>
        public unsafe CIGridPolar(CalteVik.IGridPolar * Arg)
            : base(true)
        {
            Reference = Arg;
        }
        public unsafe void SetIFReference(CalteVik.IGridPolar * Arg)
        {
            // This only replaces the pointer. The earlier native object is not released here.
            Reference = (CalteVik.IGridPolar *)Arg;
        }

    /// <summary>
    /// BaseObject0, ContextGroup1 and DisplayObject2 take no parameters.
    /// </summary>
    private List<String> BaseObject0_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> ContextGroup1_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> DisplayObject2_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetLineStyle3_Signature()
    {
        List<String> Signature = new List<String>();

        // GridType is the first parameter and the style follows as char*. GetLineStyle4 takes the
        // same GridType, so the value is read back per grid type.
        Signature.Add("CalteVik::ICoreTypes::GridType");
        Signature.Add("char*");
        
        return Signature;
    }
    
    /// <summary>
    /// Only the key is passed, and the style comes back as the char* return value of GetLineStyle.
    /// </summary>
    private List<String> GetLineStyle4_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::ICoreTypes::GridType");
        
        return Signature;
    }
    
    /// <summary>
    /// This takes one int. GetDivisionCount6 takes nothing, and the value comes back as the int
    /// that GetDivisionCount returns.
    /// </summary>
    private List<String> SetDivisionCount5_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("int");
        
        return Signature;
    }
    
    private List<String> GetDivisionCount6_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// The span is passed as a double, as are the reference value in SetReferenceValue14 and the
    /// label co-coordinate in SetCoCoordinateForLabels31.
    /// </summary>
    private List<String> SetPerDivisionSpan7_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("double");
        
        return Signature;
    }
    
    private List<String> GetPerDivisionSpan8_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetGridScalingMode9_Signature()
    {
        List<String> Signature = new List<String>();

        // The setter takes a single char*, while GetGridScalingModes11 takes a vector of char
        // const *. Both spellings are kept exactly as the native names.
        Signature.Add("char*");
        
        return Signature;
    }
    
    private List<String> GetGridScalingMode10_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// This is a getter with a parameter. GetGridScalingModes passes its ref list in slot 0 and
    /// reads it back, while the int it returns comes from CallNative's return value.
    /// </summary>
    private List<String> GetGridScalingModes11_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    /// <summary>
    /// GridDivisionMode is declared in IGridPolar itself, unlike GridType, which comes from
    /// ICoreTypes.
    /// </summary>
    private List<String> SetGridDivisionMode12_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::IGridPolar::GridDivisionMode");
        
        return Signature;
    }
    
    private List<String> GetGridDivisionMode13_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetReferenceValue14_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("double");
        
        return Signature;
    }
    
    private List<String> GetReferenceValue15_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetGridVisible16_Signature()
    {
        List<String> Signature = new List<String>();

        // This follows the same keyed pattern as the line style: GridType then bool, with a getter
        // that takes only the GridType. SetUserDefinedData23 and GetUserDefinedData24 use it too.
        Signature.Add("CalteVik::ICoreTypes::GridType");
        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> GetGridVisible17_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::ICoreTypes::GridType");
        
        return Signature;
    }
    
    private List<String> SetCoordinateSystem18_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("char*");
        // There are two parameters, a char* followed by an int, and the getter takes none.
        Signature.Add("int");
        
        return Signature;
    }
    
    private List<String> GetCoordinateSystem19_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// This takes nothing, and GetScaleIndex returns the value as an int. This class has no setter
    /// with that name.
    /// </summary>
    private List<String> GetScaleIndex20_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// This mirrors the division count pair: one int goes in, and the getter takes nothing.
    /// </summary>
    private List<String> SetMinorDivisionCount21_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("int");
        
        return Signature;
    }
    
    private List<String> GetMinorDivisionCount22_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetUserDefinedData23_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::ICoreTypes::GridType");
        Signature.Add("char*");
        
        return Signature;
    }
    
    private List<String> GetUserDefinedData24_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::ICoreTypes::GridType");
        
        return Signature;
    }
    
    private List<String> SetHideOverlappingElementsOfGrid25_Signature()
    {
        List<String> Signature = new List<String>();

        // This is passed as char*, not bool, unlike SetAllowHideLabels29.
        Signature.Add("char*");
        
        return Signature;
    }
    
    private List<String> GetHideOverlappingElementsOfGrid26_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// The axis label is passed as a single char*, and its getter, GetAxisLabel28, takes nothing.
    /// </summary>
    private List<String> SetAxisLabel27_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("char*");
        
        return Signature;
    }
    
    private List<String> GetAxisLabel28_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// This is a plain bool with no GridType key, unlike the SetGridVisible16 and GetGridVisible17
    /// pair.
    /// </summary>
    private List<String> SetAllowHideLabels29_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> GetAllowHideLabels30_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetCoCoordinateForLabels31_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("double");
        
        return Signature;
    }
    
    private List<String> GetCoCoordinateForLabels32_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// This takes one int. The SetMarkedLineCount wrapper returns bool, while SetDivisionCount and
    /// SetMinorDivisionCount return void.
    /// </summary>
    private List<String> SetMarkedLineCount33_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("int");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineCount34_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetMarkedLineStyles35_Signature()
    {
        List<String> Signature = new List<String>();

        // The setter and both getters for marked line styles list the same vector type, so the
        // getters take a vector parameter instead of having an empty list. The same holds for
        // values (38 to 40), label styles (47 to 49), fonts (50, 51) and label offsets (52, 53).
        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineStyles36_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineCurrentStyles37_Signature()
    {
        List<String> Signature = new List<String>();

        // The Current variant lists the same type as the plain getter, so the signature alone does
        // not tell the two apart.
        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    private List<String> SetMarkedLineValues38_Signature()
    {
        List<String> Signature = new List<String>();

        // Marked line values are doubles, while styles and fonts are vectors of char const *.
        Signature.Add("std::vector<double,std::allocator<double> >");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineValues39_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<double,std::allocator<double> >");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineCurrentValues40_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<double,std::allocator<double> >");
        
        return Signature;
    }
    
    private List<String> SetMarkedLineVisible41_Signature()
    {
        List<String> Signature = new List<String>();

        // A marked line is addressed by an int that comes first, and the getter takes only that
        // int. SetMarkedLineLabelVisible43 and GetMarkedLineLabelVisible44 follow the same
        // pattern.
        Signature.Add("int");
        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineVisible42_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("int");
        
        return Signature;
    }
    
    private List<String> SetMarkedLineLabelVisible43_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("int");
        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineLabelVisible44_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("int");
        
        return Signature;
    }
    
    /// <summary>
    /// This single bool is not keyed by index, unlike the marked line visibility pairs just above
    /// it.
    /// </summary>
    private List<String> SetMarkedLineLabelColorFromLine45_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineLabelColorFromLine46_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetMarkedLineLabelStyles47_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineLabelStyles48_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineLabelCurrentStyles49_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    private List<String> SetMarkedLineLabelFonts50_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineLabelFonts51_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
    private List<String> SetMarkedLineLabelAddOffsets52_Signature()
    {
        List<String> Signature = new List<String>();

        // The offsets use CQuantity elements, as do the single distances in SetLineDistanceMin54
        // and SetPrefLineDistanceMajor56.
        Signature.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
        
        return Signature;
    }
    
    private List<String> GetMarkedLineLabelAddOffsets53_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
        
        return Signature;
    }
    
    /// <summary>
    /// There is one CQuantity entry with no pointer marker. The SetLineDistanceMin wrapper still
    /// takes it by ref and reads slot 0 back, and the getter list is empty.
    /// </summary>
    private List<String> SetLineDistanceMin54_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::CQuantity");
        
        return Signature;
    }
    
    private List<String> GetLineDistanceMin55_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    /// <summary>
    /// This has the same shape as SetLineDistanceMin54 and GetLineDistanceMin55.
    /// </summary>
    private List<String> SetPrefLineDistanceMajor56_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::CQuantity");
        
        return Signature;
    }
    
    private List<String> GetPrefLineDistanceMajor57_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    

    /// <summary>
    /// BaseObject, ContextGroup and DisplayObject take no arguments. Each passes the same smart
    /// pointer instantiation as both its managed type and its native type string, and casts the
    /// result to that type.
    /// </summary>
    public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    {
       object[] __Args = new object[] { };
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

    /// <summary>
    /// eType and pStyleId fill slots 0 and 1 and are not read back. The bool result is unboxed, so
    /// a null return would throw NullReferenceException.
    /// </summary>
    public virtual unsafe bool SetLineStyle(GridType eType, string pStyleId)
    {
       object[] __Args = new object[] { eType, pStyleId };
       object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    /// <summary>
    /// A cast to string passes null through unchanged, so a null result reaches the caller as null
    /// instead of throwing.
    /// </summary>
    public virtual unsafe string GetLineStyle(GridType eType)
    {
       object[] __Args = new object[] { eType };
       object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
       return (string)__RetVal;
    }

    /// <summary>
    /// Both return types are void, so CallNative's result is not stored.
    /// </summary>
    public virtual unsafe void SetDivisionCount(int iDivisionCount)
    {
       object[] __Args = new object[] { iDivisionCount };
       CallNative(Reference, "SetDivisionCount", SetDivisionCount5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// The int cast unboxes, so it needs a boxed int. A null result or a value boxed as another
    /// type throws.
    /// </summary>
    public virtual unsafe int GetDivisionCount()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetDivisionCount", GetDivisionCount6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
       return (int)__RetVal;
    }

    public virtual unsafe void SetPerDivisionSpan(double dPerDivisionSpan)
    {
       object[] __Args = new object[] { dPerDivisionSpan };
       CallNative(Reference, "SetPerDivisionSpan", SetPerDivisionSpan7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetPerDivisionSpan()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetPerDivisionSpan", GetPerDivisionSpan8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
       return (double)__RetVal;
    }

    /// <summary>
    /// The mode name is passed as char*, and the bool returned is whatever CallNative returns,
    /// unboxed.
    /// </summary>
    public virtual unsafe bool SetGridScalingMode(string pMode)
    {
       object[] __Args = new object[] { pMode };
       object __RetVal = CallNative(Reference, "SetGridScalingMode", SetGridScalingMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    public virtual unsafe string GetGridScalingMode()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetGridScalingMode", GetGridScalingMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
       return (string)__RetVal;
    }

    /// <summary>
    /// The caller's list goes into slot 0, and the caller's variable is reassigned from that slot
    /// afterwards. It therefore holds the original list if the slot was left alone, or whatever
    /// replaced it. If null goes in and the slot is not replaced, modes stays null.
    /// </summary>
    public virtual unsafe int GetGridScalingModes(ref List<string> modes)
    {
       object[] __Args = new object[] { modes };
       object __RetVal = CallNative(Reference, "GetGridScalingModes", GetGridScalingModes11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
       // This assignment runs before the int cast below, so modes is already updated even if that
       // cast throws.
       modes = (List<string>)__Args[0];
       return (int)__RetVal;
    }

    public virtual unsafe void SetGridDivisionMode(GridDivisionMode eGridDivisionMode)
    {
       object[] __Args = new object[] { eGridDivisionMode };
       CallNative(Reference, "SetGridDivisionMode", SetGridDivisionMode12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// GridDivisionMode serves both as the managed return type and, with its IGridPolar scope, as
    /// the native type string.
    /// </summary>
    public virtual unsafe GridDivisionMode GetGridDivisionMode()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetGridDivisionMode", GetGridDivisionMode13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(GridDivisionMode), "CalteVik::IGridPolar::GridDivisionMode", __Args);
       return (GridDivisionMode)__RetVal;
    }

    public virtual unsafe void SetReferenceValue(double dRefValue)
    {
       object[] __Args = new object[] { dRefValue };
       CallNative(Reference, "SetReferenceValue", SetReferenceValue14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetReferenceValue()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetReferenceValue", GetReferenceValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
       return (double)__RetVal;
    }

    /// <summary>
    /// eGridType in slot 0 keys the value and bVisible in slot 1 carries it. GetGridVisible passes
    /// only the key.
    /// </summary>
    public virtual unsafe void SetGridVisible(GridType eGridType, bool bVisible)
    {
       object[] __Args = new object[] { eGridType, bVisible };
       CallNative(Reference, "SetGridVisible", SetGridVisible16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetGridVisible(GridType eGridType)
    {
       object[] __Args = new object[] { eGridType };
       object __RetVal = CallNative(Reference, "GetGridVisible", GetGridVisible17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    /// <summary>
    /// pId and iIndex fill slots 0 and 1, in the same order as the two entries of
    /// SetCoordinateSystem18. Neither is read back.
    /// </summary>
    public virtual unsafe bool SetCoordinateSystem(string pId, int iIndex)
    {
       object[] __Args = new object[] { pId, iIndex };
       object __RetVal = CallNative(Reference, "SetCoordinateSystem", SetCoordinateSystem18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    /// <summary>
    /// Only a string comes back. The int passed to SetCoordinateSystem is not part of this result.
    /// </summary>
    public virtual unsafe string GetCoordinateSystem()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetCoordinateSystem", GetCoordinateSystem19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
       return (string)__RetVal;
    }

    /// <summary>
    /// This returns an int and takes no arguments, and it follows the same unboxing rules as
    /// GetDivisionCount.
    /// </summary>
    public virtual unsafe int GetScaleIndex()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetScaleIndex", GetScaleIndex20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
       return (int)__RetVal;
    }

    public virtual unsafe void SetMinorDivisionCount(int iMinorDivisionCount)
    {
       object[] __Args = new object[] { iMinorDivisionCount };
       CallNative(Reference, "SetMinorDivisionCount", SetMinorDivisionCount21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe int GetMinorDivisionCount()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetMinorDivisionCount", GetMinorDivisionCount22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
       return (int)__RetVal;
    }

    /// <summary>
    /// This has the same keyed shape as SetLineStyle: a GridType in slot 0, a string in slot 1 and
    /// a bool result.
    /// </summary>
    public virtual unsafe bool SetUserDefinedData(GridType eGridType, string pId)
    {
       object[] __Args = new object[] { eGridType, pId };
       object __RetVal = CallNative(Reference, "SetUserDefinedData", SetUserDefinedData23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    public virtual unsafe string GetUserDefinedData(GridType eGridType)
    {
       object[] __Args = new object[] { eGridType };
       object __RetVal = CallNative(Reference, "GetUserDefinedData", GetUserDefinedData24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
       return (string)__RetVal;
    }

    /// <summary>
    /// The setter returns the unboxed bool, while the getter below returns a string, so a null
    /// result there arrives as null.
    /// </summary>
    public virtual unsafe bool SetHideOverlappingElementsOfGrid(string pId)
    {
       object[] __Args = new object[] { pId };
       object __RetVal = CallNative(Reference, "SetHideOverlappingElementsOfGrid", SetHideOverlappingElementsOfGrid25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    public virtual unsafe string GetHideOverlappingElementsOfGrid()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetHideOverlappingElementsOfGrid", GetHideOverlappingElementsOfGrid26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
       return (string)__RetVal;
    }

    /// <summary>
    /// One string goes in slot 0, and the native result comes back as an unboxed bool.
    /// </summary>
    public virtual unsafe bool SetAxisLabel(string pId)
    {
       object[] __Args = new object[] { pId };
       object __RetVal = CallNative(Reference, "SetAxisLabel", SetAxisLabel27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    public virtual unsafe string GetAxisLabel()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetAxisLabel", GetAxisLabel28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
       return (string)__RetVal;
    }

    /// <summary>
    /// Unlike the string setters above, this one returns void and discards CallNative's result.
    /// </summary>
    public virtual unsafe void SetAllowHideLabels(bool bAllowHideLabels)
    {
       object[] __Args = new object[] { bAllowHideLabels };
       CallNative(Reference, "SetAllowHideLabels", SetAllowHideLabels29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetAllowHideLabels()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetAllowHideLabels", GetAllowHideLabels30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    /// <summary>
    /// A double goes in here and comes back out through GetCoCoordinateForLabels, with the usual
    /// unboxing rules.
    /// </summary>
    public virtual unsafe void SetCoCoordinateForLabels(double dCoCoordinate)
    {
       object[] __Args = new object[] { dCoCoordinate };
       CallNative(Reference, "SetCoCoordinateForLabels", SetCoCoordinateForLabels31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe double GetCoCoordinateForLabels()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetCoCoordinateForLabels", GetCoCoordinateForLabels32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
       return (double)__RetVal;
    }

    /// <summary>
    /// iCount is passed by value, and only the bool result comes back.
    /// </summary>
    public virtual unsafe bool SetMarkedLineCount(int iCount)
    {
       object[] __Args = new object[] { iCount };
       object __RetVal = CallNative(Reference, "SetMarkedLineCount", SetMarkedLineCount33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    public virtual unsafe int GetMarkedLineCount()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetMarkedLineCount", GetMarkedLineCount34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
       return (int)__RetVal;
    }

    /// <summary>
    /// Although this is a setter, it takes the list by ref and reassigns styles from slot 0 after
    /// the call, just as the getters do.
    /// </summary>
    public virtual unsafe bool SetMarkedLineStyles(ref List<string> styles)
    {
       object[] __Args = new object[] { styles };
       object __RetVal = CallNative(Reference, "SetMarkedLineStyles", SetMarkedLineStyles35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       styles = (List<string>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// The list in slot 0 both goes in and is read back, and the bool return is separate from the
    /// list.
    /// </summary>
    public virtual unsafe bool GetMarkedLineStyles(ref List<string> styles)
    {
       object[] __Args = new object[] { styles };
       object __RetVal = CallNative(Reference, "GetMarkedLineStyles", GetMarkedLineStyles36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       styles = (List<string>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// The slot handling is the same as in GetMarkedLineStyles; only the native name and the
    /// signature method differ.
    /// </summary>
    public virtual unsafe bool GetMarkedLineCurrentStyles(ref List<string> styles)
    {
       object[] __Args = new object[] { styles };
       object __RetVal = CallNative(Reference, "GetMarkedLineCurrentStyles", GetMarkedLineCurrentStyles37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       styles = (List<string>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// A List&lt;double&gt; goes in slot 0 to match the double vector entry of
    /// SetMarkedLineValues38, and it is copied back afterwards.
    /// </summary>
    public virtual unsafe bool SetMarkedLineValues(ref List<double> positions)
    {
       object[] __Args = new object[] { positions };
       object __RetVal = CallNative(Reference, "SetMarkedLineValues", SetMarkedLineValues38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       positions = (List<double>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// The ref handling is the same as in the style getters, with List&lt;double&gt; in place of
    /// List&lt;string&gt;.
    /// </summary>
    public virtual unsafe bool GetMarkedLineValues(ref List<double> positions)
    {
       object[] __Args = new object[] { positions };
       object __RetVal = CallNative(Reference, "GetMarkedLineValues", GetMarkedLineValues39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       positions = (List<double>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// This reads back from slot 0 exactly like GetMarkedLineValues, under a different native name.
    /// </summary>
    public virtual unsafe bool GetMarkedLineCurrentValues(ref List<double> positions)
    {
       object[] __Args = new object[] { positions };
       object __RetVal = CallNative(Reference, "GetMarkedLineCurrentValues", GetMarkedLineCurrentValues40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       positions = (List<double>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// iIndex in slot 0 names the marked line and bVisible in slot 1 carries the state. Neither is
    /// read back, and the result is discarded.
    /// </summary>
    public virtual unsafe void SetMarkedLineVisible(int iIndex, bool bVisible)
    {
       object[] __Args = new object[] { iIndex, bVisible };
       CallNative(Reference, "SetMarkedLineVisible", SetMarkedLineVisible41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Only the index goes in, and the visibility comes back as the unboxed bool.
    /// </summary>
    public virtual unsafe bool GetMarkedLineVisible(int iIndex)
    {
       object[] __Args = new object[] { iIndex };
       object __RetVal = CallNative(Reference, "GetMarkedLineVisible", GetMarkedLineVisible42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    /// <summary>
    /// This has the same shape as SetMarkedLineVisible, with a different native name and signature
    /// method.
    /// </summary>
    public virtual unsafe void SetMarkedLineLabelVisible(int iIndex, bool bVisible)
    {
       object[] __Args = new object[] { iIndex, bVisible };
       CallNative(Reference, "SetMarkedLineLabelVisible", SetMarkedLineLabelVisible43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool GetMarkedLineLabelVisible(int iIndex)
    {
       object[] __Args = new object[] { iIndex };
       object __RetVal = CallNative(Reference, "GetMarkedLineLabelVisible", GetMarkedLineLabelVisible44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    /// <summary>
    /// This returns the unboxed bool, unlike the void label visibility setter above it.
    /// </summary>
    public virtual unsafe bool SetMarkedLineLabelColorFromLine(bool bColorFromLine)
    {
       object[] __Args = new object[] { bColorFromLine };
       object __RetVal = CallNative(Reference, "SetMarkedLineLabelColorFromLine", SetMarkedLineLabelColorFromLine45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    public virtual unsafe bool GetMarkedLineLabelColorFromLine()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetMarkedLineLabelColorFromLine", GetMarkedLineLabelColorFromLine46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       return (bool)__RetVal;
    }

    /// <summary>
    /// Label styles follow the marked line style pattern: a List&lt;string&gt; in slot 0 that is
    /// copied back, and a bool result.
    /// </summary>
    public virtual unsafe bool SetMarkedLineLabelStyles(ref List<string> styles)
    {
       object[] __Args = new object[] { styles };
       object __RetVal = CallNative(Reference, "SetMarkedLineLabelStyles", SetMarkedLineLabelStyles47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       styles = (List<string>)__Args[0];
       return (bool)__RetVal;
    }

    public virtual unsafe bool GetMarkedLineLabelStyles(ref List<string> styles)
    {
       object[] __Args = new object[] { styles };
       object __RetVal = CallNative(Reference, "GetMarkedLineLabelStyles", GetMarkedLineLabelStyles48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       styles = (List<string>)__Args[0];
       return (bool)__RetVal;
    }

    public virtual unsafe bool GetMarkedLineLabelCurrentStyles(ref List<string> styles)
    {
       object[] __Args = new object[] { styles };
       object __RetVal = CallNative(Reference, "GetMarkedLineLabelCurrentStyles", GetMarkedLineLabelCurrentStyles49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       styles = (List<string>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// Fonts use the same List&lt;string&gt; ref pattern as the styles.
    /// </summary>
    public virtual unsafe bool SetMarkedLineLabelFonts(ref List<string> fonts)
    {
       object[] __Args = new object[] { fonts };
       object __RetVal = CallNative(Reference, "SetMarkedLineLabelFonts", SetMarkedLineLabelFonts50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       fonts = (List<string>)__Args[0];
       return (bool)__RetVal;
    }

    public virtual unsafe bool GetMarkedLineLabelFonts(ref List<string> fonts)
    {
       object[] __Args = new object[] { fonts };
       object __RetVal = CallNative(Reference, "GetMarkedLineLabelFonts", GetMarkedLineLabelFonts51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       fonts = (List<string>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// A List&lt;CQuantity&gt; in slot 0 pairs with the CQuantity vector entry, and it is read back
    /// like the other lists.
    /// </summary>
    public virtual unsafe bool SetMarkedLineLabelAddOffsets(ref List<CQuantity> offsets)
    {
       object[] __Args = new object[] { offsets };
       object __RetVal = CallNative(Reference, "SetMarkedLineLabelAddOffsets", SetMarkedLineLabelAddOffsets52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       offsets = (List<CQuantity>)__Args[0];
       return (bool)__RetVal;
    }

    public virtual unsafe bool GetMarkedLineLabelAddOffsets(ref List<CQuantity> offsets)
    {
       object[] __Args = new object[] { offsets };
       object __RetVal = CallNative(Reference, "GetMarkedLineLabelAddOffsets", GetMarkedLineLabelAddOffsets53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
       offsets = (List<CQuantity>)__Args[0];
       return (bool)__RetVal;
    }

    /// <summary>
    /// quantity goes in slot 0 and is reassigned from it after the call, even though the method
    /// returns void.
    /// </summary>
    public virtual unsafe void SetLineDistanceMin(ref CQuantity quantity)
    {
       object[] __Args = new object[] { quantity };
       CallNative(Reference, "SetLineDistanceMin", SetLineDistanceMin54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       quantity = (CQuantity)__Args[0];
    }

    /// <summary>
    /// Nothing is passed in, and the result is cast to CQuantity.
    /// </summary>
    public virtual unsafe CQuantity GetLineDistanceMin()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetLineDistanceMin", GetLineDistanceMin55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
       return (CQuantity)__RetVal;
    }

    /// <summary>
    /// The ref and read-back handling is the same as in SetLineDistanceMin.
    /// </summary>
    public virtual unsafe void SetPrefLineDistanceMajor(ref CQuantity quantity)
    {
       object[] __Args = new object[] { quantity };
       CallNative(Reference, "SetPrefLineDistanceMajor", SetPrefLineDistanceMajor56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       quantity = (CQuantity)__Args[0];
    }

    /// <summary>
    /// This mirrors GetLineDistanceMin under a different native name.
    /// </summary>
    public virtual unsafe CQuantity GetPrefLineDistanceMajor()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "GetPrefLineDistanceMajor", GetPrefLineDistanceMajor57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
       return (CQuantity)__RetVal;
    }
    }
}
