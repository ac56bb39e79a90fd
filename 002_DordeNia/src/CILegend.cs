using CalteVik;
using System;
using System.Collections.Generic;
using System.Security;

namespace DordeNia
{
    /// <summary>
    /// This managed wrapper holds a pointer to the native legend. For each legend operation it
    /// records the list of native parameter type names, in a private method named after that
    /// operation.
    /// </summary>
    public class CILegend : CWrapperHelper, ILegend
    {
        /// <summary>
        /// A raw pointer to the native legend. Nothing in this class ever dereferences, releases or
        /// null-checks it, so every use elsewhere must allow for null. It stays null when the
        /// parameterless constructor is used.
        /// </summary>
        public unsafe CalteVik.ILegend* Reference;

        /// <summary>
        /// Leaves Reference null. SetIFReference must be called before the pointer is of any use.
        /// </summary>
        public unsafe CILegend()
        {
            try
            {
                this.Reference = (null);
            }
            catch
            {
                // If the body throws, base.Dispose(true) runs before the exception is rethrown.
                // The catch only reruns that cleanup and keeps the original exception and stack
                // through the bare throw.
                base.Dispose(true);
                throw;
            }
        }

        public unsafe CILegend(System.IntPtr Arg)
        {
            try
            {
                // IntPtr.ToPointer does no check, so IntPtr.Zero gives a null Reference, just as
                // the parameterless constructor does. Any non-zero value is taken as an
                // CalteVik.ILegend pointer without any check of what it points to.
                this.Reference = (CalteVik.ILegend*)Arg.ToPointer();
            }
            catch
            {
                base.Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// Stores the caller's pointer as given. No copy of the native object is made here, and the
        /// pointer may be null.
        /// </summary>
        public unsafe CILegend(CalteVik.ILegend* Arg)
        {
            try
            {
                this.Reference = Arg;
            }
            catch
            {
                base.Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// Only the field changes. Nothing is called on the old pointer or the new one, and no null
        /// check is made, so passing null brings the wrapper back to the state the parameterless
        /// constructor leaves.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.ILegend* Arg)
        {
            Reference = Arg;
        }

        /// <summary>
        /// Each signature method builds a new list on every call, so a caller may change the result
        /// without affecting later calls. Operations with no parameter types return an empty list,
        /// never null.
        /// </summary>
        private System.Collections.Generic.List<string> BaseObject0_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> ContextGroup1_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> DisplayObject2_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> LayoutableObject3_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// The number in each signature method's name runs in sequence from 0 to 81 across the
        /// class. It is what tells overloads apart: SetTitleFont4 and SetTitleFont5 share an
        /// operation name and differ only in the type list they return.
        /// </summary>
        private System.Collections.Generic.List<string> SetTitleFont4_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        /// <summary>
        /// This is the second SetTitleFont overload. It takes a vector of C strings where overload
        /// 4 takes a single char*, so a lookup by name alone cannot tell the two apart.
        /// </summary>
        private System.Collections.Generic.List<string> SetTitleFont5_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            // Each type name is kept exactly as the native spelling, including the space in "> >".
            // Any change to the text, even whitespace, records a different name.
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        /// <summary>
        /// Getters whose value is a vector list that vector type. Scalar getters such as
        /// GetTitleStyle8 list nothing. So an empty list does not always mean the operation has no
        /// value.
        /// </summary>
        private System.Collections.Generic.List<string> GetTitleFont6_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetTitleStyle7_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetTitleStyle8_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetTitleAlignment9_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::ILegend::LegendTitleHorizontalAlignment");
            return strList;
        }

        private System.Collections.Generic.List<string> GetTitleAlignment10_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetBorderStyle11_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetBorderStyle12_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetFillStyle13_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetFillStyle14_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetEntryFont15_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> SetEntryFont16_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetEntryFont17_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetEntryStyle18_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetEntryStyle19_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// CQuantity is recorded by its qualified native name. The same name is reused for every
        /// size, gap and spacing setter below.
        /// </summary>
        private System.Collections.Generic.List<string> SetIconWidth20_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetIconWidth21_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetIconHeight22_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetIconHeight23_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetIconBackgroundColor24_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CColor");
            return strList;
        }

        private System.Collections.Generic.List<string> GetIconBackgroundColor25_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// The boolean setters list only "bool", and their getters list nothing. The same pattern
        /// repeats through SetShowIconMarkerRange34 and the column layout flags.
        /// </summary>
        private System.Collections.Generic.List<string> SetShowIconCurveLine26_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconCurveLine27_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetShowIconCurveAsSine28_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconCurveAsSine29_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetShowIconMarkerLine30_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconMarkerLine31_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetShowIconMarkerText32_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconMarkerText33_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetShowIconMarkerRange34_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconMarkerRange35_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetLegendCoordinateSystems36_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLegendCoordinateSystems37_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        /// <summary>
        /// The vector elements are the native LegendObjectType enum. The full enum-qualified name
        /// appears twice, once as the element type and once inside the allocator.
        /// </summary>
        private System.Collections.Generic.List<string> SetLegendObjectTypes38_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<enum CalteVik::ILegend::LegendObjectType,std::allocator<enum CalteVik::ILegend::LegendObjectType> >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLegendObjectTypes39_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<enum CalteVik::ILegend::LegendObjectType,std::allocator<enum CalteVik::ILegend::LegendObjectType> >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetLegendObjectOrderRule40_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::ILegend::LegendObjectOrderRule");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLegendObjectOrderRule41_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// This is the only vector of plain int in the class. The getter in UsedLegendGroups43
        /// records the same name, so the set and get descriptions match.
        /// </summary>
        private System.Collections.Generic.List<string> SetUsedLegendGroups42_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<int,std::allocator<int> >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetUsedLegendGroups43_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<int,std::allocator<int> >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetLineStyleGroupSeparator44_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLineStyleGroupSeparator45_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// The element type here is a vector of wide std::basic_string&lt;wchar_t&gt;, not the char
        /// const * elements used by the font and coordinate-system lists. The names record that
        /// difference in character width.
        /// </summary>
        private System.Collections.Generic.List<string> SetHistogramFillStyleTexts46_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetHistogramFillStyleTexts47_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetHistogramEdgeStyleTexts48_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetHistogramEdgeStyleTexts49_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetPieChartTexts50_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetPieChartTexts51_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        /// <summary>
        /// This is recorded as unsigned int, unlike the int entries of GetHitEntry80. The two
        /// integer spellings are distinct names.
        /// </summary>
        private System.Collections.Generic.List<string> SetColumnCount52_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("unsigned int");
            return strList;
        }

        private System.Collections.Generic.List<string> GetColumnCount53_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetMaxWidth54_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetMaxWidth55_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetMaxHeight56_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetMaxHeight57_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetPreferWidth58_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetPreferWidth59_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetArrangeEntriesColumnMajor60_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetArrangeEntriesColumnMajor61_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetAllowDifferentColumnSizes62_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetAllowDifferentColumnSizes63_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// This is a plain double. Nothing in the recorded name fixes the range, so whether the
        /// value is a 0–100 percent or a 0–1 fraction cannot be read from it.
        /// </summary>
        private System.Collections.Generic.List<string> SetMaxSingleColumnSizePercent64_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("double");
            return strList;
        }

        private System.Collections.Generic.List<string> GetMaxSingleColumnSizePercent65_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetOutsideBehavior66_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::ILegend::LegendOutsideBehavior");
            return strList;
        }

        private System.Collections.Generic.List<string> GetOutsideBehavior67_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// There are four entries, one per CQuantity argument, and the count and order of the list
        /// are its content. SetPadding68 and GetPadding69 must stay equal in length, because both
        /// describe the same four quantities.
        /// </summary>
        private System.Collections.Generic.List<string> SetPadding68_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            strList.Add("CalteVik::CQuantity");
            strList.Add("CalteVik::CQuantity");
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        /// <summary>
        /// The getter lists the same four CQuantity names as SetPadding68. Padding is one of the
        /// few getters here that records types at all.
        /// </summary>
        private System.Collections.Generic.List<string> GetPadding69_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            strList.Add("CalteVik::CQuantity");
            strList.Add("CalteVik::CQuantity");
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> SetLineSpacing70_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLineSpacing71_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetColumnGap72_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetColumnGap73_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetIconToTextDistance74_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetIconToTextDistance75_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetEntryMinTextWidth76_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetEntryMinTextWidth77_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetMinIconSize78_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetMinIconSize79_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// There are four entries of mixed types: two ints, a narrow std::string and a
        /// LegendObjectType. This differs from the wide-string vectors used by the histogram and
        /// pie chart texts, so the two string kinds must not be swapped.
        /// </summary>
        private System.Collections.Generic.List<string> GetHitEntry80_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("int");
            strList.Add("int");
            strList.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            strList.Add("CalteVik::ILegend::LegendObjectType");
            return strList;
        }

        /// <summary>
        /// The final operation has no parameter types, so it returns an empty list.
        /// </summary>
        private System.Collections.Generic.List<string> UpdateAutoSize81_Signature()
        {
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }
    }
}
