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
    
    private List<String> GetLineStyle4_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::ICoreTypes::GridType");
        
        return Signature;
    }
    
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
    
    private List<String> GetGridScalingModes11_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("std::vector<char const *,std::allocator<char const *> >");
        
        return Signature;
    }
    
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
    
    private List<String> GetScaleIndex20_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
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
    
    }
}
