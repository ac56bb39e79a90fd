using System;
using System.Collections.Generic;

namespace DordeNia {
    /// <summary>
    /// Wraps a raw CalteVik.ITextRectangle pointer with the same constructor and signature scheme as
    /// CIRectangle. Most per-text settings come in pairs: a plural form taking a std::vector with
    /// one entry per text, and a singular form taking a single value.
    /// </summary>
    public class CITextRectangle : CWrapperHelper, ITextRectangle {
        public unsafe CalteVik.ITextRectangle* Reference;
        /// <summary>
        /// Same null start and flag rule as CIRectangle: base disposal in the finally block runs
        /// only if the try body throws before the flag is set.
        /// </summary>
        public unsafe CITextRectangle() {
            bool mustDispose = false;
            try {
                this.Reference = (CalteVik.ITextRectangle*)0;
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// IntPtr.Zero produces a null Reference.
        /// </summary>
        public unsafe CITextRectangle(IntPtr Arg) {
            bool mustDispose = false;
            try { 
                this.Reference = (CalteVik.ITextRectangle*)Arg.ToPointer();
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        public unsafe CITextRectangle(CalteVik.ITextRectangle* Arg) {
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
        /// Replaces the pointer without releasing the one held before.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.ITextRectangle* Arg) { this.Reference = Arg; }
        // IFBaseObject IFContextGroup IFDisplayObject IFLayoutableObject IFRectangle 
        private List<String> BaseObject0_Signature() { return new List< String >(); }

        private List<String> ContextGroup1_Signature() { return new List< String >(); }

        private List<String> DisplayObject2_Signature() { return new List< String >(); }

        private List<String> LayoutableObject3_Signature() { return new List< String >(); }

        /// <summary>
        /// Listed because this interface builds on IFRectangle; the rectangle setters themselves
        /// are not repeated here.
        /// </summary>
        private List<String> Rectangle4_Signature() { return new List< String >(); }

        /// <summary>
        /// The type is the fully expanded spelling of a vector of wide strings, allocators
        /// included. A shorthand such as std::vector&lt;std::wstring&gt; would be different text.
        /// </summary>
        private List<String> SetTexts5_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return arguments; 
        }

        /// <summary>
        /// This getter takes the vector as a parameter. The lists record parameters only, so
        /// nothing here describes a return type.
        /// </summary>
        private List<String> GetTexts6_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return arguments; 
        }

        private List<String> SetTextAbbreviations7_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return arguments; 
        }

        private List<String> GetTextAbbreviations8_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
            return arguments; 
        }

        /// <summary>
        /// Fonts are passed as narrow char const * entries, whereas texts and abbreviations use
        /// wide strings.
        /// </summary>
        private List<String> SetTextFonts9_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        private List<String> GetTextFonts10_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        private List<String> SetTextFont11_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        /// <summary>
        /// Singular getters take no parameters, unlike their plural counterparts, which list the
        /// vector.
        /// </summary>
        private List<String> GetTextFont12_Signature() { return new List< String >(); }

        private List<String> SetTextStyles13_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        private List<String> GetTextStyles14_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        private List<String> SetTextStyle15_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> GetTextStyle16_Signature() { return new List< String >(); }

        /// <summary>
        /// The element type keeps the enum keyword inside the template argument, while
        /// SetTextHorizontalAlignment19 names the same type without it.
        /// </summary>
        private List<String> SetTextHorizontalAlignments17_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<enum CalteVik::ITextRectangle::TextHorizontalAlignment,std::allocator<enum CalteVik::ITextRectangle::TextHorizontalAlignment> >");
            return arguments; 
        }

        private List<String> GetTextHorizontalAlignments18_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<enum CalteVik::ITextRectangle::TextHorizontalAlignment,std::allocator<enum CalteVik::ITextRectangle::TextHorizontalAlignment> >");
            return arguments; 
        }

        private List<String> SetTextHorizontalAlignment19_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::ITextRectangle::TextHorizontalAlignment");
            return arguments; 
        }

        private List<String> GetTextHorizontalAlignment20_Signature() { return new List< String >(); }

        private List<String> SetTextVerticalAlignments21_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<enum CalteVik::ITextRectangle::TextVerticalAlignment,std::allocator<enum CalteVik::ITextRectangle::TextVerticalAlignment> >");
            return arguments; 
        }

        private List<String> GetTextVerticalAlignments22_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<enum CalteVik::ITextRectangle::TextVerticalAlignment,std::allocator<enum CalteVik::ITextRectangle::TextVerticalAlignment> >");
            return arguments; 
        }

        private List<String> SetTextVerticalAlignment23_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::ITextRectangle::TextVerticalAlignment");
            return arguments; 
        }

        private List<String> GetTextVerticalAlignment24_Signature() { return new List< String >(); }

        /// <summary>
        /// Orientation has only a singular form, with no per-text vector variant.
        /// </summary>
        private List<String> SetTextOrientation25_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::ITextRectangle::TextOrientation");
            return arguments; 
        }

        private List<String> GetTextOrientation26_Signature() { return new List< String >(); }

        private List<String> SetTextFrameStyles27_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        private List<String> GetTextFrameStyles28_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        /// <summary>
        /// Four CQuantity values in fixed order. The getter lists the same four, so both directions
        /// carry all four as parameters.
        /// </summary>
        private List<String> SetTextExtendedBackground29_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CQuantity");
            arguments.Add("CalteVik::CQuantity");
            arguments.Add("CalteVik::CQuantity");
            arguments.Add("CalteVik::CQuantity");
            return arguments; 
        }

        private List<String> GetTextExtendedBackground30_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CQuantity");
            arguments.Add("CalteVik::CQuantity");
            arguments.Add("CalteVik::CQuantity");
            arguments.Add("CalteVik::CQuantity");
            return arguments; 
        }

        /// <summary>
        /// A single offset, while the horizontal and vertical offsets below take a vector of
        /// CQuantity, one per text.
        /// </summary>
        private List<String> SetLineOffset31_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CQuantity");
            return arguments; 
        }

        private List<String> GetLineOffset32_Signature() { return new List< String >(); }

        private List<String> SetTextHorizontalOffsets33_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
            return arguments; 
        }

        private List<String> GetTextHorizontalOffsets34_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
            return arguments; 
        }

        private List<String> SetTextVerticalOffsets35_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
            return arguments; 
        }

        private List<String> GetTextVerticalOffsets36_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >");
            return arguments; 
        }

        /// <summary>
        /// In C++, std::vector&lt;bool&gt; is the packed specialization, so its layout differs from
        /// the other vectors listed here.
        /// </summary>
        private List<String> SetTextVisibles37_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<bool,std::allocator<bool> >");
            return arguments; 
        }

        private List<String> GetTextVisibles38_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<bool,std::allocator<bool> >");
            return arguments; 
        }

        /// <summary>
        /// Visibility information has only a getter, with no matching setter.
        /// </summary>
        private List<String> GetTextVisibilityInformation39_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<enum CalteVik::ITextRectangle::TextVisibilityInformation,std::allocator<enum CalteVik::ITextRectangle::TextVisibilityInformation> >");
            return arguments; 
        }
    } // public class CITextRectangle
} // namespace DordeNia
