/*
 * Forwards the text rectangle interface to native code using the same per-method steps as the
 * rectangle wrapper: arguments packed into an object array, Reference as the target, a parameter
 * type list from the matching *_Signature method, and the result cast back. Vector parameters go
 * in as a managed list in slot 0 and are copied back afterwards, for setters and getters alike.
 * Both directions therefore depend on what CallNative leaves in that slot. Enum vectors travel as
 * lists of Int32, while the singular alignment and orientation methods use their enum types
 * directly. Rectangle() returns the smart pointer wrapper for the rectangle interface.
 */
using System;
using System.Collections.Generic;

namespace DordeNia {
    /// <summary>
    /// Wraps a raw CalteVik.ITextRectangle pointer with the same constructor and signature scheme as
    /// CIRectangle. Most per-text settings come in pairs: a plural form taking a std::vector with
    /// one entry per text, and a singular form taking a single value.
    /// </summary>
    public class CITextRectangle : CWrapperHelper, ITextRectangle {
        /// <summary>
        /// Target of every CallNative in this class, assigned only by the constructors and
        /// SetIFReference.
        /// </summary>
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
                // The address is reinterpreted without any check of what it points to.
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
                // Stores Arg as is; the native object is not copied.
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
            // A single parameter holding the whole text vector; SetTexts passes its list in slot 0
            // to match.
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

        /// <summary>
        /// The singular setter names one char* where the plural form names a vector of char const
        /// *; SetTextFont passes a single C# string against it.
        /// </summary>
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

        /// <summary>
        /// Styles follow the font pattern: a vector for the plural pair and a char* for the
        /// singular one.
        /// </summary>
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
            // Singular alignment setters list the enum type itself, and the managed method passes
            // a TextHorizontalAlignment value against it.
            arguments.Add("CalteVik::ITextRectangle::TextHorizontalAlignment");
            return arguments; 
        }

        private List<String> GetTextHorizontalAlignment20_Signature() { return new List< String >(); }

        /// <summary>
        /// Vertical alignments mirror the horizontal pair, keeping the enum keyword inside the
        /// vector's element type.
        /// </summary>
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

        /// <summary>
        /// Frame styles have only the plural vector form, with no singular char* pair.
        /// </summary>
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

        /// <summary>
        /// An empty list because the single offset comes back as the return value.
        /// </summary>
        private List<String> GetLineOffset32_Signature() { return new List< String >(); }

        private List<String> SetTextHorizontalOffsets33_Signature() { 
            List<string> arguments = new List<string>{};
            // The element type is CQuantity by value rather than a pointer, matching the
            // List<CQuantity> the public offset methods pass.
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

        /// <summary>
        /// The getter lists the same vector&lt;bool&gt; type as the setter, since the values come
        /// back through the parameter.
        /// </summary>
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
            // The element type is an enum, while GetTextVisibilityInformation passes a List<Int32>
            // against it.
            arguments.Add("std::vector<enum CalteVik::ITextRectangle::TextVisibilityInformation,std::allocator<enum CalteVik::ITextRectangle::TextVisibilityInformation> >");
            return arguments; 
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // As in the rectangle wrapper, the accessors return smart pointer wrappers, and
            // signatures 0 to 4 are their empty parameter lists.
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

        public virtual unsafe CSmartPtr_CRectangle_IRectangle Rectangle()
        {
            object[] __Args = new object[] { };
            // Returns CSmartPtr_CRectangle_IRectangle, the wrapper through which the rectangle's
            // own setters are reached.
            object __RetVal = CallNative(Reference, "Rectangle", Rectangle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CRectangle_IRectangle), "CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>", __Args);
            return (CSmartPtr_CRectangle_IRectangle)__RetVal;
        }

        public virtual unsafe void SetTexts(ref List<String> vect)
        {
            // vect is handed to CallNative in slot 0 and read back, so after SetTexts the caller's
            // variable holds whatever list remains in that slot.
            object[] __Args = new object[] { vect };
            CallNative(Reference, "SetTexts", SetTexts5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void GetTexts(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            // The caller's list goes in, and the texts come back through slot 0 rather than a
            // return value; the cast fails if that slot holds anything but a List<String> or null.
            CallNative(Reference, "GetTexts", GetTexts6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void SetTextAbbreviations(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "SetTextAbbreviations", SetTextAbbreviations7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void GetTextAbbreviations(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "GetTextAbbreviations", GetTextAbbreviations8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void SetTextFonts(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            // Fonts are also passed as List<String>; only the signature text differs, naming
            // narrow char const * entries instead of wide strings.
            CallNative(Reference, "SetTextFonts", SetTextFonts9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void GetTextFonts(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "GetTextFonts", GetTextFonts10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void SetTextFont(String pId)
        {
            object[] __Args = new object[] { pId };
            // A single id string matched to the char* entry; nothing is read back because pId is
            // not ref.
            CallNative(Reference, "SetTextFont", SetTextFont11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe String GetTextFont()
        {
            object[] __Args = new object[] { };
            // Cast from object to String, so a null result stays null.
            object __RetVal = CallNative(Reference, "GetTextFont", GetTextFont12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        public virtual unsafe void SetTextStyles(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            // Same slot-0 read-back as the font vector methods.
            CallNative(Reference, "SetTextStyles", SetTextStyles13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void GetTextStyles(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "GetTextStyles", GetTextStyles14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void SetTextStyle(String pId)
        {
            object[] __Args = new object[] { pId };
            CallNative(Reference, "SetTextStyle", SetTextStyle15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe String GetTextStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextStyle", GetTextStyle16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
            return (String)__RetVal;
        }

        public virtual unsafe void SetTextHorizontalAlignments(ref List<System.Int32> vect)
        {
            object[] __Args = new object[] { vect };
            // The list carries alignments as Int32 even though the native vector holds enum
            // values, and the read-back casts to List<System.Int32>.
            CallNative(Reference, "SetTextHorizontalAlignments", SetTextHorizontalAlignments17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<System.Int32>)__Args[0];
        }

        public virtual unsafe void GetTextHorizontalAlignments(ref List<System.Int32> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "GetTextHorizontalAlignments", GetTextHorizontalAlignments18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<System.Int32>)__Args[0];
        }

        public virtual unsafe void SetTextHorizontalAlignment(TextHorizontalAlignment eHAlignment)
        {
            object[] __Args = new object[] { eHAlignment };
            // The singular form boxes the value as TextHorizontalAlignment, not as a plain int.
            CallNative(Reference, "SetTextHorizontalAlignment", SetTextHorizontalAlignment19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe TextHorizontalAlignment GetTextHorizontalAlignment()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextHorizontalAlignment", GetTextHorizontalAlignment20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(TextHorizontalAlignment), "CalteVik::ITextRectangle::TextHorizontalAlignment", __Args);
            return (TextHorizontalAlignment)__RetVal;
        }

        public virtual unsafe void SetTextVerticalAlignments(ref List<System.Int32> vect)
        {
            object[] __Args = new object[] { vect };
            // Vertical alignments use the same Int32 list and slot-0 read-back as the horizontal
            // ones.
            CallNative(Reference, "SetTextVerticalAlignments", SetTextVerticalAlignments21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<System.Int32>)__Args[0];
        }

        public virtual unsafe void GetTextVerticalAlignments(ref List<System.Int32> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "GetTextVerticalAlignments", GetTextVerticalAlignments22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<System.Int32>)__Args[0];
        }

        public virtual unsafe void SetTextVerticalAlignment(TextVerticalAlignment eVAlignment)
        {
            object[] __Args = new object[] { eVAlignment };
            // Boxed as TextVerticalAlignment, the enum named in
            // SetTextVerticalAlignment23_Signature.
            CallNative(Reference, "SetTextVerticalAlignment", SetTextVerticalAlignment23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe TextVerticalAlignment GetTextVerticalAlignment()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextVerticalAlignment", GetTextVerticalAlignment24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(TextVerticalAlignment), "CalteVik::ITextRectangle::TextVerticalAlignment", __Args);
            return (TextVerticalAlignment)__RetVal;
        }

        public virtual unsafe void SetTextOrientation(TextOrientation orientation)
        {
            object[] __Args = new object[] { orientation };
            // Orientation is passed as its enum value; with no list form, nothing is read back.
            CallNative(Reference, "SetTextOrientation", SetTextOrientation25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe TextOrientation GetTextOrientation()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextOrientation", GetTextOrientation26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(TextOrientation), "CalteVik::ITextRectangle::TextOrientation", __Args);
            return (TextOrientation)__RetVal;
        }

        public virtual unsafe void SetTextFrameStyles(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "SetTextFrameStyles", SetTextFrameStyles27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void GetTextFrameStyles(ref List<String> vect)
        {
            object[] __Args = new object[] { vect };
            CallNative(Reference, "GetTextFrameStyles", GetTextFrameStyles28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vect = (List<String>)__Args[0];
        }

        public virtual unsafe void SetTextExtendedBackground(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            // All four quantities are boxed into slots 0 to 3 and copied back in the same order,
            // left, top, right, bottom, matching the four signature entries.
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "SetTextExtendedBackground", SetTextExtendedBackground29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        public virtual unsafe void GetTextExtendedBackground(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            // The getter seeds the array with the caller's current values; after the call, each
            // variable takes whatever value is left in its slot.
            CallNative(Reference, "GetTextExtendedBackground", GetTextExtendedBackground30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        public virtual unsafe void SetLineOffset(ref CQuantity qOffset)
        {
            object[] __Args = new object[] { qOffset };
            // qOffset is ref, so even after this setter the caller's variable takes whatever slot
            // 0 holds.
            CallNative(Reference, "SetLineOffset", SetLineOffset31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            qOffset = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetLineOffset()
        {
            object[] __Args = new object[] { };
            // Returned as a value, unlike the horizontal and vertical offsets, which come back
            // through a list parameter.
            object __RetVal = CallNative(Reference, "GetLineOffset", GetLineOffset32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetTextHorizontalOffsets(ref List<CQuantity> offsets)
        {
            object[] __Args = new object[] { offsets };
            // The offsets are read back from slot 0 as List<CQuantity>, the same way the getter
            // does it.
            CallNative(Reference, "SetTextHorizontalOffsets", SetTextHorizontalOffsets33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            offsets = (List<CQuantity>)__Args[0];
        }

        public virtual unsafe void GetTextHorizontalOffsets(ref List<CQuantity> offsets)
        {
            object[] __Args = new object[] { offsets };
            CallNative(Reference, "GetTextHorizontalOffsets", GetTextHorizontalOffsets34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            offsets = (List<CQuantity>)__Args[0];
        }

        public virtual unsafe void SetTextVerticalOffsets(ref List<CQuantity> offsets)
        {
            object[] __Args = new object[] { offsets };
            CallNative(Reference, "SetTextVerticalOffsets", SetTextVerticalOffsets35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            offsets = (List<CQuantity>)__Args[0];
        }

        public virtual unsafe void GetTextVerticalOffsets(ref List<CQuantity> offsets)
        {
            object[] __Args = new object[] { offsets };
            CallNative(Reference, "GetTextVerticalOffsets", GetTextVerticalOffsets36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            offsets = (List<CQuantity>)__Args[0];
        }

        public virtual unsafe void SetTextVisibles(ref List<bool> visibles)
        {
            object[] __Args = new object[] { visibles };
            // The List<bool> is set against the std::vector<bool> entry and read back from slot 0
            // like the other vector setters.
            CallNative(Reference, "SetTextVisibles", SetTextVisibles37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            visibles = (List<bool>)__Args[0];
        }

        public virtual unsafe void GetTextVisibles(ref List<bool> visibles)
        {
            object[] __Args = new object[] { visibles };
            CallNative(Reference, "GetTextVisibles", GetTextVisibles38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            visibles = (List<bool>)__Args[0];
        }

        public virtual unsafe void GetTextVisibilityInformation(ref List<Int32> visibles)
        {
            object[] __Args = new object[] { visibles };
            // The only visibility-information call. The caller's list is passed in and replaced by
            // whatever list of Int32 values slot 0 holds afterwards.
            CallNative(Reference, "GetTextVisibilityInformation", GetTextVisibilityInformation39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            visibles = (List<Int32>)__Args[0];
        }
    } // public class CITextRectangle
} // namespace DordeNia
