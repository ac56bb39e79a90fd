/*
 * Wraps a native legend behind the managed ILegend interface. Each public method packs its
 * arguments into an object array and hands CallNative six things: the stored Reference pointer,
 * the native operation name, a freshly built list of native parameter type names, its own
 * MethodInfo, and the managed and native return types, along with the array itself. After the
 * call, every ref parameter is reassigned from the array slot it was packed into, and any result
 * is cast from the returned object. Reference is the only state the methods share. A constructor
 * or SetIFReference must supply a usable pointer before the first operation, because every call
 * reads the field as it stands.
 */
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
            // A bare catch with a rethrow runs the cleanup only on the failure path, so the
            // constructor needs no success flag and no finally block.
            try
            {
                // The parentheses around null change nothing, and the field would already be null
                // by default. This line only states the starting state outright.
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

        /// <summary>
        /// Taking an IntPtr lets a caller pass the native address without declaring a pointer type
        /// of its own.
        /// </summary>
        public unsafe CILegend(System.IntPtr Arg)
        {
            // This has the same try and catch shape as the parameterless constructor, so all three
            // constructors leave the object in the same state when they fail.
            try
            {
                // IntPtr.ToPointer does no check, so IntPtr.Zero gives a null Reference, just as
                // the parameterless constructor does. Any non-zero value is taken as an
                // CalteVik.ILegend pointer without any check of what it points to.
                this.Reference = (CalteVik.ILegend*)Arg.ToPointer();
            }
            catch
            {
                // Because the exception is rethrown after cleanup, construction never completes,
                // and the caller never receives a reference to a half-built wrapper.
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
            // The pointer is stored before any other use, and no call is made through it here. A
            // bad pointer therefore surfaces only at the first operation that passes it to
            // CallNative.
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
            // Each operation reads Reference at the moment it calls CallNative. Calls made after
            // this assignment use the new pointer, and calls made before it used the old one.
            Reference = Arg;
        }

        /// <summary>
        /// Each signature method builds a new list on every call, so a caller may change the result
        /// without affecting later calls. Operations with no parameter types return an empty list,
        /// never null.
        /// </summary>
        private System.Collections.Generic.List<string> BaseObject0_Signature()
        {
            // BaseObject takes no arguments, so this list is empty. The smart-pointer result type
            // travels to CallNative in the return-type arguments, not in this list.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> ContextGroup1_Signature()
        {
            // The ContextGroup accessor has no parameters, like BaseObject0. Its result type is
            // named only in the template string that ContextGroup passes as the native return
            // type.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> DisplayObject2_Signature()
        {
            // This is empty for the same reason. DisplayObject names its CSmartPtr result type
            // separately, both as a managed Type and as a native template string.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> LayoutableObject3_Signature()
        {
            // This is the last of the four parameterless accessors. The numbered signature methods
            // that follow belong to the setters and getters proper.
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
            // The list holds one entry, the narrow C string char*. The string-taking SetTitleFont
            // overload passes its single managed string against this name.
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
            // The list-taking SetTitleFont overload is the only caller of this method, although
            // that overload is declared ahead of the string one further down.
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
            // Fonts come back through the ref list parameter rather than a return value, which is
            // why GetTitleFont returns void while this list still names the vector.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetTitleStyle7_Signature()
        {
            // SetTitleStyle passes its one string against this char* entry. The border, fill,
            // entry and group-separator style setters record the same single name.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetTitleStyle8_Signature()
        {
            // The style is the return value, so nothing is listed here. GetTitleStyle passes
            // typeof(string) and "char*" as the managed and native return types instead.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetTitleAlignment9_Signature()
        {
            // The enum is named with its enclosing ILegend scope, as the native nested type. The
            // managed parameter is the plain LegendTitleHorizontalAlignment.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::ILegend::LegendTitleHorizontalAlignment");
            return strList;
        }

        private System.Collections.Generic.List<string> GetTitleAlignment10_Signature()
        {
            // This is empty because the alignment is returned. The same qualified enum name
            // reappears as the native return type string in GetTitleAlignment.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetBorderStyle11_Signature()
        {
            // SetBorderStyle passes its one style id against this entry, the same layout as
            // SetTitleStyle7.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetBorderStyle12_Signature()
        {
            // The border style comes back as a char* return value, so the getter lists no
            // parameters.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetFillStyle13_Signature()
        {
            // SetFillStyle has one char* entry and is paired with the empty list of
            // GetFillStyle14.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetFillStyle14_Signature()
        {
            // The fill style is a return value, so nothing is listed here.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetEntryFont15_Signature()
        {
            // Entry fonts mirror the title fonts. Number 15 is the string form and 16 is the
            // vector form, and SetEntryFont's overloads choose between them by argument type, just
            // as SetTitleFont chooses between 4 and 5.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> SetEntryFont16_Signature()
        {
            // This is used only by the list-taking SetEntryFont overload, whose ref list is read
            // back after the call.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetEntryFont17_Signature()
        {
            // As with GetTitleFont6, the fonts travel through the ref list, so the getter lists
            // the vector type and returns void.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetEntryStyle18_Signature()
        {
            // SetEntryStyle passes one char* style id.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetEntryStyle19_Signature()
        {
            // The entry style comes back as a return value, so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        /// <summary>
        /// CQuantity is recorded by its qualified native name. The same name is reused for every
        /// size, gap and spacing setter below.
        /// </summary>
        private System.Collections.Generic.List<string> SetIconWidth20_Signature()
        {
            // SetIconWidth takes the width by ref and reads it back, yet the list records a plain
            // CalteVik::CQuantity with no reference or pointer marker.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetIconWidth21_Signature()
        {
            // The width comes back as the return value, typed CQuantity on the managed side and
            // "CalteVik::CQuantity" on the native side, so nothing is listed.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetIconHeight22_Signature()
        {
            // Icon height records the same one-entry CQuantity list as icon width, and the two are
            // told apart only by the operation name passed alongside.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetIconHeight23_Signature()
        {
            // The height is returned, so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetIconBackgroundColor24_Signature()
        {
            // The background colour is the only CColor parameter in this class.
            // SetIconBackgroundColor passes it by ref and reads it back.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CColor");
            return strList;
        }

        private System.Collections.Generic.List<string> GetIconBackgroundColor25_Signature()
        {
            // The colour is returned as CColor, so there are no parameters.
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
            // The curve-line flag is returned as bool, so there are no parameters.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetShowIconCurveAsSine28_Signature()
        {
            // SetShowIconCurveAsSine has a single bool entry, like every other show-icon setter.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconCurveAsSine29_Signature()
        {
            // This getter is parameterless and returns a bool.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetShowIconMarkerLine30_Signature()
        {
            // SetShowIconMarkerLine has one bool entry.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconMarkerLine31_Signature()
        {
            // This getter lists nothing, and the flag is the return value.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetShowIconMarkerText32_Signature()
        {
            // SetShowIconMarkerText has one bool entry.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconMarkerText33_Signature()
        {
            // This getter lists nothing, and the flag is the return value.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetShowIconMarkerRange34_Signature()
        {
            // This is the last of the five show-icon setters, each of which records exactly one
            // "bool".
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetShowIconMarkerRange35_Signature()
        {
            // Like the other four show-icon getters, this has no parameters.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetLegendCoordinateSystems36_Signature()
        {
            // The coordinate-system ids use the same char const * vector as the font lists. On the
            // managed side they are a List<string> passed by ref.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<char const *,std::allocator<char const *> >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLegendCoordinateSystems37_Signature()
        {
            // The getter delivers the ids through its ref list, so it repeats the setter's vector
            // name instead of listing nothing.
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
            // The order rule is one enum value qualified by ILegend, passed by value.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::ILegend::LegendObjectOrderRule");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLegendObjectOrderRule41_Signature()
        {
            // The rule is returned as the enum, so the list is empty.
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
            // SetLineStyleGroupSeparator takes one char* style id.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("char*");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLineStyleGroupSeparator45_Signature()
        {
            // The separator style is a returned char*, so nothing is listed.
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
            // The fill-style texts come back through the ref list, so the getter names the same
            // wide-string vector as its setter.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetHistogramEdgeStyleTexts48_Signature()
        {
            // The edge-style texts use the identical wide-string vector name as the fill-style
            // texts. Only the operation name tells the two apart.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetHistogramEdgeStyleTexts49_Signature()
        {
            // This getter also returns its texts through the ref list and repeats the vector name.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> SetPieChartTexts50_Signature()
        {
            // The pie chart texts are the third wide-string vector, with a name identical to the
            // histogram ones.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return strList;
        }

        private System.Collections.Generic.List<string> GetPieChartTexts51_Signature()
        {
            // This getter returns through the ref list, matching SetPieChartTexts50.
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
            // The column count is returned as "unsigned int", so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetMaxWidth54_Signature()
        {
            // SetMaxWidth takes one CQuantity by ref.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetMaxWidth55_Signature()
        {
            // The maximum width is returned, so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetMaxHeight56_Signature()
        {
            // SetMaxHeight takes one CQuantity by ref.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetMaxHeight57_Signature()
        {
            // The maximum height is returned, so there are no parameters.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetPreferWidth58_Signature()
        {
            // SetPreferWidth takes a single bool flag.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetPreferWidth59_Signature()
        {
            // This getter has no parameters and returns bool.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetArrangeEntriesColumnMajor60_Signature()
        {
            // SetArrangeEntriesColumnMajor takes a single bool.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetArrangeEntriesColumnMajor61_Signature()
        {
            // This getter has no parameters and returns bool.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetAllowDifferentColumnSizes62_Signature()
        {
            // SetAllowDifferentColumnSizes takes a single bool.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("bool");
            return strList;
        }

        private System.Collections.Generic.List<string> GetAllowDifferentColumnSizes63_Signature()
        {
            // This getter has no parameters and returns bool.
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
            // The value is returned as "double", so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetOutsideBehavior66_Signature()
        {
            // The outside behaviour is an ILegend-qualified enum, passed by value.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::ILegend::LegendOutsideBehavior");
            return strList;
        }

        private System.Collections.Generic.List<string> GetOutsideBehavior67_Signature()
        {
            // The enum is returned, so nothing is listed.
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
            // The line spacing is one CQuantity passed by ref.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetLineSpacing71_Signature()
        {
            // The spacing is returned, so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetColumnGap72_Signature()
        {
            // The column gap is one CQuantity passed by ref.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetColumnGap73_Signature()
        {
            // The gap is returned, so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetIconToTextDistance74_Signature()
        {
            // The icon-to-text distance is one CQuantity passed by ref.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetIconToTextDistance75_Signature()
        {
            // The distance is returned, so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetEntryMinTextWidth76_Signature()
        {
            // The minimum entry text width is one CQuantity passed by ref.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetEntryMinTextWidth77_Signature()
        {
            // The width is returned, so the list is empty.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            return strList;
        }

        private System.Collections.Generic.List<string> SetMinIconSize78_Signature()
        {
            // The minimum icon size is one CQuantity passed by ref.
            System.Collections.Generic.List<string> strList = new System.Collections.Generic.List<string>();
            strList.Add("CalteVik::CQuantity");
            return strList;
        }

        private System.Collections.Generic.List<string> GetMinIconSize79_Signature()
        {
            // The size is returned, so the list is empty.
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

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            // An empty array, not null, pairs with the empty signature list, so both describe zero
            // arguments.
            object[] __Args = new object[] { };
            // The managed Type and the native template string name the same smart pointer. The
            // cast on the next line throws InvalidCastException if CallNative returns an object of
            // any other type.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            // This has the same shape as BaseObject, with the context-group smart pointer named in
            // both the managed and the native form.
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            // The display-object smart pointer is asked for in the same way, and the result is
            // cast to that managed type.
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
        {
            object[] __Args = new object[] { };
            // The layoutable-object accessor follows the same pattern as the other three
            // accessors.
            object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
            return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
        }

        /// <summary>
        /// This overload uses signature 5, not 4, because the vector name goes with the list
        /// argument. The numbering follows the native overloads, not the order of declaration here.
        /// </summary>
        public virtual unsafe bool SetTitleFont(ref List<string> FontResourceIds)
        {
            object[] __Args = new object[] { FontResourceIds };
            object __RetVal = CallNative(Reference, "SetTitleFont", SetTitleFont5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The slot is read back after the call. If CallNative stores a different list in
            // __Args[0], the caller's variable ends up referring to that list.
            FontResourceIds = (List<string>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetTitleFont(string FontResourceIds)
        {
            object[] __Args = new object[] { FontResourceIds };
            // The same operation name is used as for the list overload. Only SetTitleFont4's char*
            // list and the MethodInfo set the two apart, and since the parameter is not ref,
            // nothing is read back.
            object __RetVal = CallNative(Reference, "SetTitleFont", SetTitleFont4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void GetTitleFont(ref List<string> FontResourceIds)
        {
            // The caller's list goes in as the only argument. A caller that passes null gets
            // whatever CallNative leaves in the slot, which may still be null.
            object[] __Args = new object[] { FontResourceIds };
            // The result is discarded because the native return type is void, so the output
            // travels only through the array.
            CallNative(Reference, "GetTitleFont", GetTitleFont6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            FontResourceIds = (List<string>)__Args[0];
        }

        public virtual unsafe bool SetTitleStyle(string pStyleResourceId)
        {
            object[] __Args = new object[] { pStyleResourceId };
            object __RetVal = CallNative(Reference, "SetTitleStyle", SetTitleStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTitleStyle()
        {
            object[] __Args = new object[] { };
            // Casting null to string does not throw, so a null result from CallNative reaches the
            // caller as a null string.
            object __RetVal = CallNative(Reference, "GetTitleStyle", GetTitleStyle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetTitleAlignment(LegendTitleHorizontalAlignment eTitleAlignment)
        {
            // The enum is boxed into the array, and nothing is read back because the parameter is
            // passed by value.
            object[] __Args = new object[] { eTitleAlignment };
            CallNative(Reference, "SetTitleAlignment", SetTitleAlignment9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe LegendTitleHorizontalAlignment GetTitleAlignment()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTitleAlignment", GetTitleAlignment10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LegendTitleHorizontalAlignment), "CalteVik::ILegend::LegendTitleHorizontalAlignment", __Args);
            // The returned object is cast to the managed enum. An object of an unrelated type
            // makes this cast throw InvalidCastException.
            return (LegendTitleHorizontalAlignment)__RetVal;
        }

        public virtual unsafe bool SetBorderStyle(string pStyleResourceId)
        {
            object[] __Args = new object[] { pStyleResourceId };
            // Unboxing to bool throws NullReferenceException if CallNative returns null, so a
            // missing result never turns quietly into false.
            object __RetVal = CallNative(Reference, "SetBorderStyle", SetBorderStyle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetBorderStyle()
        {
            object[] __Args = new object[] { };
            // The border style comes back as a managed string built from the native char* result.
            object __RetVal = CallNative(Reference, "GetBorderStyle", GetBorderStyle12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetFillStyle(string pStyleResourceId)
        {
            object[] __Args = new object[] { pStyleResourceId };
            // The bool result comes from the native SetFillStyle call, and the style id is not
            // read back.
            object __RetVal = CallNative(Reference, "SetFillStyle", SetFillStyle13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetFillStyle()
        {
            object[] __Args = new object[] { };
            // This returns the fill style string. A null result stays null.
            object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetEntryFont(ref List<string> FontResourceIds)
        {
            object[] __Args = new object[] { FontResourceIds };
            // This overload uses signature 16 and reads the list back from slot 0, just as the
            // list form of SetTitleFont does with 5.
            object __RetVal = CallNative(Reference, "SetEntryFont", SetEntryFont16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            FontResourceIds = (List<string>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetEntryFont(string FontResourceIds)
        {
            object[] __Args = new object[] { FontResourceIds };
            // The single-string form uses signature 15, and nothing is read back.
            object __RetVal = CallNative(Reference, "SetEntryFont", SetEntryFont15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void GetEntryFont(ref List<string> FontResourceIds)
        {
            object[] __Args = new object[] { FontResourceIds };
            // The entry fonts replace the caller's list variable from __Args[0] after the void
            // call.
            CallNative(Reference, "GetEntryFont", GetEntryFont17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            FontResourceIds = (List<string>)__Args[0];
        }

        public virtual unsafe bool SetEntryStyle(string pStyleResourceId)
        {
            object[] __Args = new object[] { pStyleResourceId };
            // Only the bool result leaves this method, and the style id is passed one way.
            object __RetVal = CallNative(Reference, "SetEntryStyle", SetEntryStyle18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetEntryStyle()
        {
            object[] __Args = new object[] { };
            // The entry style comes back as a string, from the native char* return.
            object __RetVal = CallNative(Reference, "GetEntryStyle", GetEntryStyle19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetIconWidth(ref CQuantity width)
        {
            // Although this is a setter, width is ref and is reassigned from __Args[0] afterwards,
            // so the caller sees whatever CallNative leaves in that slot.
            object[] __Args = new object[] { width };
            CallNative(Reference, "SetIconWidth", SetIconWidth20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            width = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetIconWidth()
        {
            object[] __Args = new object[] { };
            // The icon width is the return value, cast to CQuantity.
            object __RetVal = CallNative(Reference, "GetIconWidth", GetIconWidth21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetIconHeight(ref CQuantity height)
        {
            object[] __Args = new object[] { height };
            // Height is read back from slot 0 after the void call, like width.
            CallNative(Reference, "SetIconHeight", SetIconHeight22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            height = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetIconHeight()
        {
            object[] __Args = new object[] { };
            // The icon height is returned and cast to CQuantity.
            object __RetVal = CallNative(Reference, "GetIconHeight", GetIconHeight23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetIconBackgroundColor(ref CColor BackgroundColor)
        {
            object[] __Args = new object[] { BackgroundColor };
            // The colour is passed by ref and reassigned from slot 0 after the call.
            CallNative(Reference, "SetIconBackgroundColor", SetIconBackgroundColor24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            BackgroundColor = (CColor)__Args[0];
        }

        public virtual unsafe CColor GetIconBackgroundColor()
        {
            object[] __Args = new object[] { };
            // The background colour is returned and cast to CColor.
            object __RetVal = CallNative(Reference, "GetIconBackgroundColor", GetIconBackgroundColor25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CColor), "CalteVik::CColor", __Args);
            return (CColor)__RetVal;
        }

        public virtual unsafe void SetShowIconCurveLine(bool bShowIconCurveLine)
        {
            // The flag is boxed and passed by value. Setters with a plain bool parameter do not
            // read the array back.
            object[] __Args = new object[] { bShowIconCurveLine };
            CallNative(Reference, "SetShowIconCurveLine", SetShowIconCurveLine26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetShowIconCurveLine()
        {
            object[] __Args = new object[] { };
            // The unboxing cast needs a boxed bool exactly, so a boxed int from CallNative would
            // throw InvalidCastException.
            object __RetVal = CallNative(Reference, "GetShowIconCurveLine", GetShowIconCurveLine27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetShowIconCurveAsSine(bool bShowIconCurveAsSine)
        {
            object[] __Args = new object[] { bShowIconCurveAsSine };
            // The sine-curve flag is passed by value, with no read-back.
            CallNative(Reference, "SetShowIconCurveAsSine", SetShowIconCurveAsSine28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetShowIconCurveAsSine()
        {
            object[] __Args = new object[] { };
            // The flag is read back only through the returned object, unboxed to bool.
            object __RetVal = CallNative(Reference, "GetShowIconCurveAsSine", GetShowIconCurveAsSine29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetShowIconMarkerLine(bool bShowIconMarkerLine)
        {
            object[] __Args = new object[] { bShowIconMarkerLine };
            // The marker-line flag is passed by value.
            CallNative(Reference, "SetShowIconMarkerLine", SetShowIconMarkerLine30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetShowIconMarkerLine()
        {
            object[] __Args = new object[] { };
            // The marker-line getter unboxes the returned bool.
            object __RetVal = CallNative(Reference, "GetShowIconMarkerLine", GetShowIconMarkerLine31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetShowIconMarkerText(bool bShowIconMarkerText)
        {
            object[] __Args = new object[] { bShowIconMarkerText };
            // The marker-text flag is passed by value.
            CallNative(Reference, "SetShowIconMarkerText", SetShowIconMarkerText32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetShowIconMarkerText()
        {
            object[] __Args = new object[] { };
            // The marker-text getter unboxes the returned bool.
            object __RetVal = CallNative(Reference, "GetShowIconMarkerText", GetShowIconMarkerText33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetShowIconMarkerRange(bool bShowIconMarkerRange)
        {
            object[] __Args = new object[] { bShowIconMarkerRange };
            // The marker-range flag is passed by value.
            CallNative(Reference, "SetShowIconMarkerRange", SetShowIconMarkerRange34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetShowIconMarkerRange()
        {
            object[] __Args = new object[] { };
            // The marker-range getter unboxes the returned bool.
            object __RetVal = CallNative(Reference, "GetShowIconMarkerRange", GetShowIconMarkerRange35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetLegendCoordinateSystems(ref List<string> CoordSysIds)
        {
            // Unlike the void font getters, this setter returns bool, and it still reads its ref
            // list back from slot 0.
            object[] __Args = new object[] { CoordSysIds };
            object __RetVal = CallNative(Reference, "SetLegendCoordinateSystems", SetLegendCoordinateSystems36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            CoordSysIds = (List<string>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetLegendCoordinateSystems(ref List<string> CoordSysIds)
        {
            object[] __Args = new object[] { CoordSysIds };
            // The ids arrive through the caller's list slot, and the void result is ignored.
            CallNative(Reference, "GetLegendCoordinateSystems", GetLegendCoordinateSystems37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            CoordSysIds = (List<string>)__Args[0];
        }

        public virtual unsafe bool SetLegendObjectTypes(ref List<int> ObjectTypes)
        {
            // On the managed side the types are a List<int>, while signature 38 names a vector of
            // the LegendObjectType enum. Each int is therefore described to the native side as an
            // enum element.
            object[] __Args = new object[] { ObjectTypes };
            object __RetVal = CallNative(Reference, "SetLegendObjectTypes", SetLegendObjectTypes38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            ObjectTypes = (List<int>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetLegendObjectTypes(ref List<int> ObjectTypes)
        {
            object[] __Args = new object[] { ObjectTypes };
            CallNative(Reference, "GetLegendObjectTypes", GetLegendObjectTypes39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The cast back needs a List<int>. A list of any other element type in __Args[0] would
            // throw InvalidCastException.
            ObjectTypes = (List<int>)__Args[0];
        }

        public virtual unsafe void SetLegendObjectOrderRule(LegendObjectOrderRule eLegendObjectOrderRule)
        {
            object[] __Args = new object[] { eLegendObjectOrderRule };
            // The order rule enum is passed by value, so nothing is read back.
            CallNative(Reference, "SetLegendObjectOrderRule", SetLegendObjectOrderRule40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe LegendObjectOrderRule GetLegendObjectOrderRule()
        {
            object[] __Args = new object[] { };
            // The rule is returned and cast to the managed LegendObjectOrderRule.
            object __RetVal = CallNative(Reference, "GetLegendObjectOrderRule", GetLegendObjectOrderRule41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LegendObjectOrderRule), "CalteVik::ILegend::LegendObjectOrderRule", __Args);
            return (LegendObjectOrderRule)__RetVal;
        }

        public virtual unsafe void SetUsedLegendGroups(ref List<int> vUsedLegendGroups)
        {
            object[] __Args = new object[] { vUsedLegendGroups };
            // This setter returns void, unlike SetLegendObjectTypes, yet it still reads its list
            // back from slot 0.
            CallNative(Reference, "SetUsedLegendGroups", SetUsedLegendGroups42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vUsedLegendGroups = (List<int>)__Args[0];
        }

        public virtual unsafe void GetUsedLegendGroups(ref List<int> vUsedLegendGroups)
        {
            object[] __Args = new object[] { vUsedLegendGroups };
            // The groups come back through the caller's list, in the same way as the setter.
            CallNative(Reference, "GetUsedLegendGroups", GetUsedLegendGroups43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vUsedLegendGroups = (List<int>)__Args[0];
        }

        public virtual unsafe bool SetLineStyleGroupSeparator(string pStyleResourceId)
        {
            object[] __Args = new object[] { pStyleResourceId };
            // The group separator style id is passed one way, and the bool result is returned.
            object __RetVal = CallNative(Reference, "SetLineStyleGroupSeparator", SetLineStyleGroupSeparator44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetLineStyleGroupSeparator()
        {
            object[] __Args = new object[] { };
            // The separator style is returned as a string.
            object __RetVal = CallNative(Reference, "GetLineStyleGroupSeparator", GetLineStyleGroupSeparator45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetHistogramFillStyleTexts(ref List<string> HistFillStyleTexts)
        {
            object[] __Args = new object[] { HistFillStyleTexts };
            // Managed strings are described here as wide std::wstring elements, while the font and
            // coordinate-system lists use char const *. Both appear as List<string> on this side.
            CallNative(Reference, "SetHistogramFillStyleTexts", SetHistogramFillStyleTexts46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            HistFillStyleTexts = (List<string>)__Args[0];
        }

        public virtual unsafe void GetHistogramFillStyleTexts(ref List<string> HistFillStyleTexts)
        {
            object[] __Args = new object[] { HistFillStyleTexts };
            // The fill-style texts come back in the caller's list slot.
            CallNative(Reference, "GetHistogramFillStyleTexts", GetHistogramFillStyleTexts47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            HistFillStyleTexts = (List<string>)__Args[0];
        }

        public virtual unsafe void SetHistogramEdgeStyleTexts(ref List<string> HistEdgeStyleTexts)
        {
            object[] __Args = new object[] { HistEdgeStyleTexts };
            // The edge-style texts follow the fill-style pattern, including the read-back of slot
            // 0.
            CallNative(Reference, "SetHistogramEdgeStyleTexts", SetHistogramEdgeStyleTexts48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            HistEdgeStyleTexts = (List<string>)__Args[0];
        }

        public virtual unsafe void GetHistogramEdgeStyleTexts(ref List<string> HistEdgeStyleTexts)
        {
            object[] __Args = new object[] { HistEdgeStyleTexts };
            // The edge-style texts are returned through the ref list.
            CallNative(Reference, "GetHistogramEdgeStyleTexts", GetHistogramEdgeStyleTexts49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            HistEdgeStyleTexts = (List<string>)__Args[0];
        }

        public virtual unsafe void SetPieChartTexts(ref List<string> PieChartTexts)
        {
            object[] __Args = new object[] { PieChartTexts };
            // The pie chart texts are passed by ref and read back after the call.
            CallNative(Reference, "SetPieChartTexts", SetPieChartTexts50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            PieChartTexts = (List<string>)__Args[0];
        }

        public virtual unsafe void GetPieChartTexts(ref List<string> PieChartTexts)
        {
            object[] __Args = new object[] { PieChartTexts };
            // The pie chart texts are returned through the ref list.
            CallNative(Reference, "GetPieChartTexts", GetPieChartTexts51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            PieChartTexts = (List<string>)__Args[0];
        }

        public virtual unsafe void SetColumnCount(uint uColCount)
        {
            object[] __Args = new object[] { uColCount };
            // The uint matches the "unsigned int" entry of signature 52. A value of 0 is passed on
            // as it is, with no check here.
            CallNative(Reference, "SetColumnCount", SetColumnCount52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe uint GetColumnCount()
        {
            object[] __Args = new object[] { };
            // The unboxing cast succeeds only for a boxed uint. A boxed int, even a non-negative
            // one, would throw InvalidCastException.
            object __RetVal = CallNative(Reference, "GetColumnCount", GetColumnCount53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe void SetMaxWidth(ref CQuantity width)
        {
            object[] __Args = new object[] { width };
            // The maximum width is passed by ref and reassigned from slot 0.
            CallNative(Reference, "SetMaxWidth", SetMaxWidth54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            width = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetMaxWidth()
        {
            object[] __Args = new object[] { };
            // The maximum width is returned as CQuantity.
            object __RetVal = CallNative(Reference, "GetMaxWidth", GetMaxWidth55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetMaxHeight(ref CQuantity height)
        {
            object[] __Args = new object[] { height };
            // The maximum height is passed by ref and reassigned from slot 0.
            CallNative(Reference, "SetMaxHeight", SetMaxHeight56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            height = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetMaxHeight()
        {
            object[] __Args = new object[] { };
            // The maximum height is returned as CQuantity.
            object __RetVal = CallNative(Reference, "GetMaxHeight", GetMaxHeight57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetPreferWidth(bool bPreferWidth)
        {
            object[] __Args = new object[] { bPreferWidth };
            // The prefer-width flag is passed by value.
            CallNative(Reference, "SetPreferWidth", SetPreferWidth58_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetPreferWidth()
        {
            object[] __Args = new object[] { };
            // The flag is returned and unboxed to bool.
            object __RetVal = CallNative(Reference, "GetPreferWidth", GetPreferWidth59_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetArrangeEntriesColumnMajor(bool bArrangeEntriesColumnMajor)
        {
            object[] __Args = new object[] { bArrangeEntriesColumnMajor };
            // The column-major flag is passed by value.
            CallNative(Reference, "SetArrangeEntriesColumnMajor", SetArrangeEntriesColumnMajor60_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetArrangeEntriesColumnMajor()
        {
            object[] __Args = new object[] { };
            // The flag is returned and unboxed to bool.
            object __RetVal = CallNative(Reference, "GetArrangeEntriesColumnMajor", GetArrangeEntriesColumnMajor61_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetAllowDifferentColumnSizes(bool bAllowDifferentColumnSizes)
        {
            object[] __Args = new object[] { bAllowDifferentColumnSizes };
            // The different-column-sizes flag is passed by value.
            CallNative(Reference, "SetAllowDifferentColumnSizes", SetAllowDifferentColumnSizes62_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetAllowDifferentColumnSizes()
        {
            object[] __Args = new object[] { };
            // The flag is returned and unboxed to bool.
            object __RetVal = CallNative(Reference, "GetAllowDifferentColumnSizes", GetAllowDifferentColumnSizes63_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetMaxSingleColumnSizePercent(double dMaxSingleColumnSizePercent)
        {
            // Any double, including NaN or a negative value, is boxed and passed with no range
            // check here.
            object[] __Args = new object[] { dMaxSingleColumnSizePercent };
            CallNative(Reference, "SetMaxSingleColumnSizePercent", SetMaxSingleColumnSizePercent64_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe double GetMaxSingleColumnSizePercent()
        {
            object[] __Args = new object[] { };
            // The unboxing needs a boxed double exactly, so a boxed float would throw
            // InvalidCastException.
            object __RetVal = CallNative(Reference, "GetMaxSingleColumnSizePercent", GetMaxSingleColumnSizePercent65_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        public virtual unsafe void SetOutsideBehavior(LegendOutsideBehavior eOutsideBehavior)
        {
            object[] __Args = new object[] { eOutsideBehavior };
            // The outside behaviour enum is passed by value.
            CallNative(Reference, "SetOutsideBehavior", SetOutsideBehavior66_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe LegendOutsideBehavior GetOutsideBehavior()
        {
            object[] __Args = new object[] { };
            // The behaviour is returned and cast to the managed LegendOutsideBehavior.
            object __RetVal = CallNative(Reference, "GetOutsideBehavior", GetOutsideBehavior67_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LegendOutsideBehavior), "CalteVik::ILegend::LegendOutsideBehavior", __Args);
            return (LegendOutsideBehavior)__RetVal;
        }

        public virtual unsafe void SetPadding(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            // The values are packed in left, top, right, bottom order. Because the four type names
            // in signature 68 are identical, only their positions tell the sides apart, and
            // swapping two arguments here would leave the signature unchanged.
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "SetPadding", SetPadding68_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // All four slots are read back in the same order in which they were packed.
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        public virtual unsafe void GetPadding(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            // The getter delivers its values through the four ref parameters. The caller's current
            // values go in first, and each variable is then replaced from its slot.
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "GetPadding", GetPadding69_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        public virtual unsafe void SetLineSpacing(ref CQuantity spacing)
        {
            object[] __Args = new object[] { spacing };
            // The line spacing is passed by ref and reassigned from slot 0.
            CallNative(Reference, "SetLineSpacing", SetLineSpacing70_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            spacing = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetLineSpacing()
        {
            object[] __Args = new object[] { };
            // The line spacing is returned as CQuantity.
            object __RetVal = CallNative(Reference, "GetLineSpacing", GetLineSpacing71_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetColumnGap(ref CQuantity columnGap)
        {
            object[] __Args = new object[] { columnGap };
            // The column gap is passed by ref and reassigned from slot 0.
            CallNative(Reference, "SetColumnGap", SetColumnGap72_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            columnGap = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetColumnGap()
        {
            object[] __Args = new object[] { };
            // The column gap is returned as CQuantity.
            object __RetVal = CallNative(Reference, "GetColumnGap", GetColumnGap73_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetIconToTextDistance(ref CQuantity distance)
        {
            object[] __Args = new object[] { distance };
            // The icon-to-text distance is passed by ref and reassigned from slot 0.
            CallNative(Reference, "SetIconToTextDistance", SetIconToTextDistance74_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            distance = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetIconToTextDistance()
        {
            object[] __Args = new object[] { };
            // The distance is returned as CQuantity.
            object __RetVal = CallNative(Reference, "GetIconToTextDistance", GetIconToTextDistance75_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetEntryMinTextWidth(ref CQuantity minWidth)
        {
            object[] __Args = new object[] { minWidth };
            // The minimum text width is passed by ref and reassigned from slot 0.
            CallNative(Reference, "SetEntryMinTextWidth", SetEntryMinTextWidth76_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            minWidth = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetEntryMinTextWidth()
        {
            object[] __Args = new object[] { };
            // The minimum text width is returned as CQuantity.
            object __RetVal = CallNative(Reference, "GetEntryMinTextWidth", GetEntryMinTextWidth77_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetMinIconSize(ref CQuantity MinIconSize)
        {
            object[] __Args = new object[] { MinIconSize };
            // The minimum icon size is passed by ref and reassigned from slot 0.
            CallNative(Reference, "SetMinIconSize", SetMinIconSize78_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            MinIconSize = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetMinIconSize()
        {
            object[] __Args = new object[] { };
            // The minimum icon size is returned as CQuantity.
            object __RetVal = CallNative(Reference, "GetMinIconSize", GetMinIconSize79_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe bool GetHitEntry(int x, int y, ref string sHitObjectID, ref LegendObjectType eHitObjectType)
        {
            // x and y are plain ints and are not read back. Only slots 2 and 3, the id string and
            // the object type, flow back to the caller.
            object[] __Args = new object[] { x, y, sHitObjectID, eHitObjectType };
            object __RetVal = CallNative(Reference, "GetHitEntry", GetHitEntry80_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Slots 2 and 3 are copied back whether the result is true or false, so a caller
            // should check the result before relying on them.
            sHitObjectID = (string)__Args[2]; eHitObjectType = (LegendObjectType)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe void UpdateAutoSize()
        {
            // The method takes nothing and returns nothing. Its only effect is whatever the native
            // UpdateAutoSize call does to the object behind Reference.
            object[] __Args = new object[] { };
            CallNative(Reference, "UpdateAutoSize", UpdateAutoSize81_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }
    }
}
