/*
 * Exposes a native hot-spot text object to .NET. It covers its text, fonts, styles, value
 * formatters, alignment, offsets, ground marks and tick lines, and forwards each member through
 * CallNative from CWrapperHelper. Each public method boxes its arguments into an object array,
 * pairs it with the matching *_Signature list of native type names, and passes the native member
 * name, the current MethodInfo and the managed and native return types along with Reference. For
 * ref parameters, the array slots are read back after the call, so values CallNative places there
 * reach the caller. Reference is the only state, and every member reads it at call time.
 */
using System;
using System.Collections.Generic;

using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native I3DHotSpotText pointer for .NET code. Each private *_Signature method returns
    /// the native parameter types of one native member, in parameter order. An empty list stands
    /// for a member that takes no parameters.
    /// </summary>
    public class CI3DHotSpotText : CWrapperHelper, I3DHotSpotText
    {
        /// <summary>
        /// Raw native pointer. The constructors and SetIFReference store the pointer exactly as
        /// given. Null is allowed, and the parameterless constructor leaves it null.
        /// </summary>
        public unsafe CalteVik.I3DHotSpotText* Reference;
    
        /// <summary>
        /// Builds an unbound wrapper with Reference null, so SetIFReference must bind it before it
        /// points at anything.
        /// </summary>
        public unsafe CI3DHotSpotText()
        {
            // ok only becomes true once every step in the try block has finished. The finally
            // block therefore disposes the object only when construction is cut short by an
            // exception.
            bool ok = false;
            try
            {
                Reference = null;
                ok = true;
            }
            finally
            {
                if (!ok)
                    Dispose(true);
            }
        }
    
        /// <summary>
        /// Arg.ToPointer() is cast directly, so the stored pointer has exactly the bits of Arg.
        /// </summary>
        public unsafe CI3DHotSpotText(System.IntPtr Arg)
        {
            bool ok = false;
            try
            {
                // There is no null check here, so IntPtr.Zero gives a null Reference, the same
                // state the parameterless constructor leaves.
                Reference = (CalteVik.I3DHotSpotText*)Arg.ToPointer();
                ok = true;
            }
            finally
            {
                if (!ok)
                    Dispose(true);
            }
        }
    
        /// <summary>
        /// Two wrappers built from the same pointer reach the same native object. Neither wrapper
        /// knows about the other.
        /// </summary>
        public unsafe CI3DHotSpotText(CalteVik.I3DHotSpotText* Arg)
        {
            bool ok = false;
            try
            {
                Reference = Arg;
                ok = true;
            }
            finally
            {
                if (!ok)
                    Dispose(true);
            }
        }
    
        /// <summary>
        /// Replaces the pointer without acting on the previous one. The old native object is
        /// neither released nor disposed by this call.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DHotSpotText* Arg)
        {
            // Wrapper calls made after this use the new pointer, since no member caches Reference.
            Reference = Arg;
        }
    

    
        /// <summary>
        /// BaseObject and ContextGroup take no parameters, so their lists stay empty.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> ContextGroup1_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The wide string type is written out as the full std::basic_string&lt;wchar_t&gt;
        /// template expansion, not as a short alias. Keep that spelling in every list that uses it
        /// so the entries stay alike.
        /// </summary>
        private List<string> SetText2_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return Params;
        }
    
    
        /// <summary>
        /// GetText has no parameters, but its call names "char*" as the native return type, while
        /// SetText lists a wide string.
        /// </summary>
        private List<string> GetText3_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The two entries follow the argument order of SetOutsideLimitsTexts, which puts the
        /// above-limit text in slot 0 and the below-limit text in slot 1.
        /// </summary>
        private List<string> SetOutsideLimitsTexts4_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
    		Params.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return Params;
        }
    
    
        /// <summary>
        /// A getter can list parameters too. This one has the same two wide string types as
        /// SetOutsideLimitsTexts4, in the same order.
        /// </summary>
        private List<string> GetOutsideLimitsTexts5_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
    		Params.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return Params;
        }
    
    
        /// <summary>
        /// Font, style and formatter setters take char*, while the text setters take wide strings.
        /// Their matching getters take nothing.
        /// </summary>
        private List<string> SetTextFont6_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetTextFont7_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetTextStyle8_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetTextStyle9_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// CoordinateType belongs to ICoreTypes, not to I3DHotSpotText, so the scope in the string
        /// differs from the alignment and position enums below.
        /// </summary>
        private List<string> SetCoordinateType10_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::ICoreTypes::CoordinateType");
            return Params;
        }
    
    
        private List<string> GetCoordinateType11_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The X, Y and Z formatter setter lists are identical. Only the member name string and the
        /// numeric suffix tell the three calls apart.
        /// </summary>
        private List<string> SetXValueFormatter12_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetXValueFormatter13_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetYValueFormatter14_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetYValueFormatter15_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetZValueFormatter16_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetZValueFormatter17_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// TextAlignment3D is scoped to I3DHotSpotText, unlike CoordinateType, which is scoped to
        /// ICoreTypes.
        /// </summary>
        private List<string> SetAlignment18_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::I3DHotSpotText::TextAlignment3D");
            return Params;
        }
    
    
        private List<string> GetAlignment19_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The sub-element id is a narrow char* string, like the font and style ids.
        /// </summary>
        private List<string> SetAlignmentSubElement20_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetAlignmentSubElement21_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The horizontal and vertical relative-position enums are separate types, each named with
        /// its own I3DHotSpotText scope.
        /// </summary>
        private List<string> SetRelativePositionHorizontal22_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::I3DHotSpotText::RelativePositionHorizontal3D");
            return Params;
        }
    
    
        private List<string> GetRelativePositionHorizontal23_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetRelativePositionVertical24_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::I3DHotSpotText::RelativePositionVertical3D");
            return Params;
        }
    
    
        private List<string> GetRelativePositionVertical25_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// CQuantity is listed without a pointer marker, unlike the char* and CPoint&lt;int&gt;*
        /// entries elsewhere.
        /// </summary>
        private List<string> SetOffsetHorizontal26_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CQuantity");
            return Params;
        }
    
    
        private List<string> GetOffsetHorizontal27_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Same single CQuantity entry as the horizontal offset. The two lists differ only by name.
        /// </summary>
        private List<string> SetOffsetVertical28_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CQuantity");
            return Params;
        }
    
    
        private List<string> GetOffsetVertical29_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The int comes before the text. GetGroundMarkText31 lists that int alone, so setter and
        /// getter share the same first parameter.
        /// </summary>
        private List<string> SetGroundMarkText30_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
    		Params.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return Params;
        }
    
    
        /// <summary>
        /// The getter lists only the ground mark index, so GetGroundMarkText passes one boxed int.
        /// </summary>
        private List<string> GetGroundMarkText31_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> SetGroundMarkTextFont32_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetGroundMarkTextFont33_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetGroundMarkTextStyle34_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetGroundMarkTextStyle35_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The outside-limits font and style lists repeat the plain ground mark font and style
        /// lists, each with a single char*.
        /// </summary>
        private List<string> SetGroundMarkTextFontOutsideLimits36_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetGroundMarkTextFontOutsideLimits37_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetGroundMarkTextStyleOutsideLimits38_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetGroundMarkTextStyleOutsideLimits39_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Same int-first pattern as the ground mark text: the setter takes the int plus the enum,
        /// and the getter takes only the int.
        /// </summary>
        private List<string> SetGroundMarkOutsideBehaviour40_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
    		Params.Add("CalteVik::I3DHotSpotText::OutsideBehaviourGroundmarks3D");
            return Params;
        }
    
    
        private List<string> GetGroundMarkOutsideBehaviour41_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> SetTickLineStyle42_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetTickLineStyle43_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Tick line length uses CQuantity, like the offsets, while the tick line style uses char*.
        /// </summary>
        private List<string> SetTickLineLength44_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CQuantity");
            return Params;
        }
    
    
        private List<string> GetTickLineLength45_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Same single int entry as SetHitId48. Only the name keeps the calls apart.
        /// </summary>
        private List<string> SetUncoverFactor46_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> GetUncoverFactor47_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The numeric suffixes run from 0 to 49 in member order and keep every method name unique.
        /// </summary>
        private List<string> SetHitId48_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> GetHitId49_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    

        /// <summary>
        /// The empty argument array matches the empty BaseObject0 list. A null result passes the
        /// reference-type cast as null, while an object of another type throws InvalidCastException
        /// here.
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

        /// <summary>
        /// hotSpotText is written back from __Args[0] after the call. If CallNative leaves the slot
        /// alone, the caller's variable keeps the same string.
        /// </summary>
        public virtual unsafe bool SetText(ref string hotSpotText)
        {
            object[] __Args = new object[] { hotSpotText };
            object __RetVal = CallNative(Reference, "SetText", SetText2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            hotSpotText = (string)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// The string cast lets a null result through, so callers must allow for a null text.
        /// </summary>
        public virtual unsafe string GetText()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetText", GetText3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Both strings are read back from their slots, slot 0 to wsAboveLimitText and slot 1 to
        /// wsBelowLimitText. Reordering the array without the read-back lines would swap the two
        /// values the caller gets.
        /// </summary>
        public virtual unsafe bool SetOutsideLimitsTexts(ref string wsAboveLimitText, ref string wsBelowLimitText)
        {
            object[] __Args = new object[] { wsAboveLimitText, wsBelowLimitText };
            object __RetVal = CallNative(Reference, "SetOutsideLimitsTexts", SetOutsideLimitsTexts4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsAboveLimitText = (string)__Args[0]; wsBelowLimitText = (string)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// A getter that still sends the caller's current strings into the array. The results come
        /// back only through the two slots read after the call. The returned bool is CallNative's
        /// result, and a null result throws NullReferenceException on unboxing.
        /// </summary>
        public virtual unsafe bool GetOutsideLimitsTexts(ref string wsAboveLimitText, ref string wsBelowLimitText)
        {
            object[] __Args = new object[] { wsAboveLimitText, wsBelowLimitText };
            object __RetVal = CallNative(Reference, "GetOutsideLimitsTexts", GetOutsideLimitsTexts5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsAboveLimitText = (string)__Args[0]; wsBelowLimitText = (string)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// The font id is boxed as given, and a null string is passed as a null slot. There is no
        /// managed check of the id.
        /// </summary>
        public virtual unsafe bool SetTextFont(string pFontId)
        {
            object[] __Args = new object[] { pFontId };
            object __RetVal = CallNative(Reference, "SetTextFont", SetTextFont6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTextFont()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextFont", GetTextFont7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetTextStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetTextStyle", SetTextStyle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTextStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextStyle", GetTextStyle9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// For void members, typeof(void) and "void" are passed, and any object CallNative returns
        /// is ignored.
        /// </summary>
        public virtual unsafe void SetCoordinateType(CoordinateType eCoordinateType)
        {
            object[] __Args = new object[] { eCoordinateType };
            CallNative(Reference, "SetCoordinateType", SetCoordinateType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe CoordinateType GetCoordinateType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetCoordinateType", GetCoordinateType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
            return (CoordinateType)__RetVal;
        }

        /// <summary>
        /// Each formatter setter returns CallNative's bool. The Y and Z versions differ only by
        /// name and signature method.
        /// </summary>
        public virtual unsafe bool SetXValueFormatter(string pLabelFormatterId)
        {
            object[] __Args = new object[] { pLabelFormatterId };
            object __RetVal = CallNative(Reference, "SetXValueFormatter", SetXValueFormatter12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetXValueFormatter()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetXValueFormatter", GetXValueFormatter13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetYValueFormatter(string pLabelFormatterId)
        {
            object[] __Args = new object[] { pLabelFormatterId };
            object __RetVal = CallNative(Reference, "SetYValueFormatter", SetYValueFormatter14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetYValueFormatter()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetYValueFormatter", GetYValueFormatter15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetZValueFormatter(string pLabelFormatterId)
        {
            object[] __Args = new object[] { pLabelFormatterId };
            object __RetVal = CallNative(Reference, "SetZValueFormatter", SetZValueFormatter16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetZValueFormatter()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetZValueFormatter", GetZValueFormatter17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// The enum is boxed into slot 0 and matches the TextAlignment3D entry. Nothing is returned
        /// to show that it succeeded.
        /// </summary>
        public virtual unsafe void SetAlignment(TextAlignment3D eTextAlignment)
        {
            object[] __Args = new object[] { eTextAlignment };
            CallNative(Reference, "SetAlignment", SetAlignment18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe TextAlignment3D GetAlignment()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAlignment", GetAlignment19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(TextAlignment3D), "CalteVik::I3DHotSpotText::TextAlignment3D", __Args);
            return (TextAlignment3D)__RetVal;
        }

        /// <summary>
        /// Returns the native bool. No managed check limits pSubElement.
        /// </summary>
        public virtual unsafe bool SetAlignmentSubElement(string pSubElement)
        {
            object[] __Args = new object[] { pSubElement };
            object __RetVal = CallNative(Reference, "SetAlignmentSubElement", SetAlignmentSubElement20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetAlignmentSubElement()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAlignmentSubElement", GetAlignmentSubElement21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Void member. The current value can be read back only through
        /// GetRelativePositionHorizontal.
        /// </summary>
        public virtual unsafe void SetRelativePositionHorizontal(RelativePositionHorizontal3D eRelPosHorizontal)
        {
            object[] __Args = new object[] { eRelPosHorizontal };
            CallNative(Reference, "SetRelativePositionHorizontal", SetRelativePositionHorizontal22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe RelativePositionHorizontal3D GetRelativePositionHorizontal()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRelativePositionHorizontal", GetRelativePositionHorizontal23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(RelativePositionHorizontal3D), "CalteVik::I3DHotSpotText::RelativePositionHorizontal3D", __Args);
            return (RelativePositionHorizontal3D)__RetVal;
        }

        public virtual unsafe void SetRelativePositionVertical(RelativePositionVertical3D eRelPosVertical)
        {
            object[] __Args = new object[] { eRelPosVertical };
            CallNative(Reference, "SetRelativePositionVertical", SetRelativePositionVertical24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe RelativePositionVertical3D GetRelativePositionVertical()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRelativePositionVertical", GetRelativePositionVertical25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(RelativePositionVertical3D), "CalteVik::I3DHotSpotText::RelativePositionVertical3D", __Args);
            return (RelativePositionVertical3D)__RetVal;
        }

        /// <summary>
        /// offset is reassigned from __Args[0] after the call, so the caller's variable receives
        /// whatever object CallNative leaves in slot 0. The cast to CQuantity throws if that slot
        /// holds another type.
        /// </summary>
        public virtual unsafe void SetOffsetHorizontal(ref CQuantity offset)
        {
            object[] __Args = new object[] { offset };
            CallNative(Reference, "SetOffsetHorizontal", SetOffsetHorizontal26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            offset = (CQuantity)__Args[0];
        }

        /// <summary>
        /// Returns the cast result directly. Nothing here copies or checks the CQuantity that comes
        /// back.
        /// </summary>
        public virtual unsafe CQuantity GetOffsetHorizontal()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetOffsetHorizontal", GetOffsetHorizontal27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        public virtual unsafe void SetOffsetVertical(ref CQuantity offset)
        {
            object[] __Args = new object[] { offset };
            CallNative(Reference, "SetOffsetVertical", SetOffsetVertical28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            offset = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetOffsetVertical()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetOffsetVertical", GetOffsetVertical29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        /// <summary>
        /// The index goes in slot 0 and the text in slot 1, so the read-back uses __Args[1]. For
        /// SetGroundMarkText(3, ref s), the array is {3, s} and s is then set from slot 1. Reading
        /// slot 0 here would try to cast the boxed index to string and throw.
        /// </summary>
        public virtual unsafe bool SetGroundMarkText(int iIndex, ref string text)
        {
            object[] __Args = new object[] { iIndex, text };
            object __RetVal = CallNative(Reference, "SetGroundMarkText", SetGroundMarkText30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            text = (string)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Only the index is sent. The text comes back as the return value, not through a ref slot.
        /// </summary>
        public virtual unsafe string GetGroundMarkText(int iIndex)
        {
            object[] __Args = new object[] { iIndex };
            object __RetVal = CallNative(Reference, "GetGroundMarkText", GetGroundMarkText31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetGroundMarkTextFont(string pFontId)
        {
            object[] __Args = new object[] { pFontId };
            object __RetVal = CallNative(Reference, "SetGroundMarkTextFont", SetGroundMarkTextFont32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetGroundMarkTextFont()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetGroundMarkTextFont", GetGroundMarkTextFont33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetGroundMarkTextStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetGroundMarkTextStyle", SetGroundMarkTextStyle34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetGroundMarkTextStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetGroundMarkTextStyle", GetGroundMarkTextStyle35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetGroundMarkTextFontOutsideLimits(string pFontId)
        {
            object[] __Args = new object[] { pFontId };
            object __RetVal = CallNative(Reference, "SetGroundMarkTextFontOutsideLimits", SetGroundMarkTextFontOutsideLimits36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetGroundMarkTextFontOutsideLimits()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetGroundMarkTextFontOutsideLimits", GetGroundMarkTextFontOutsideLimits37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetGroundMarkTextStyleOutsideLimits(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetGroundMarkTextStyleOutsideLimits", SetGroundMarkTextStyleOutsideLimits38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetGroundMarkTextStyleOutsideLimits()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetGroundMarkTextStyleOutsideLimits", GetGroundMarkTextStyleOutsideLimits39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Index first, then the enum, matching SetGroundMarkOutsideBehaviour40. Unlike
        /// SetGroundMarkText, there is no ref parameter, so nothing is read back from the array.
        /// </summary>
        public virtual unsafe bool SetGroundMarkOutsideBehaviour(int iIndex, OutsideBehaviourGroundmarks3D eOutsideBehaviour)
        {
            object[] __Args = new object[] { iIndex, eOutsideBehaviour };
            object __RetVal = CallNative(Reference, "SetGroundMarkOutsideBehaviour", SetGroundMarkOutsideBehaviour40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The index is not checked on the managed side. The enum cast expects a matching boxed
        /// value from CallNative.
        /// </summary>
        public virtual unsafe OutsideBehaviourGroundmarks3D GetGroundMarkOutsideBehaviour(int iIndex)
        {
            object[] __Args = new object[] { iIndex };
            object __RetVal = CallNative(Reference, "GetGroundMarkOutsideBehaviour", GetGroundMarkOutsideBehaviour41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(OutsideBehaviourGroundmarks3D), "CalteVik::I3DHotSpotText::OutsideBehaviourGroundmarks3D", __Args);
            return (OutsideBehaviourGroundmarks3D)__RetVal;
        }

        public virtual unsafe bool SetTickLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetTickLineStyle", SetTickLineStyle42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTickLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTickLineStyle", GetTickLineStyle43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Void member with a ref CQuantity. length is refreshed from slot 0 after the call, in the
        /// same way as the offset setters.
        /// </summary>
        public virtual unsafe void SetTickLineLength(ref CQuantity length)
        {
            object[] __Args = new object[] { length };
            CallNative(Reference, "SetTickLineLength", SetTickLineLength44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            length = (CQuantity)__Args[0];
        }

        public virtual unsafe CQuantity GetTickLineLength()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTickLineLength", GetTickLineLength45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        /// <summary>
        /// Any int, including zero or a negative value, is passed to the native setter. The bool
        /// result is CallNative's.
        /// </summary>
        public virtual unsafe bool SetUncoverFactor(int iUncoverFactor)
        {
            object[] __Args = new object[] { iUncoverFactor };
            object __RetVal = CallNative(Reference, "SetUncoverFactor", SetUncoverFactor46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe int GetUncoverFactor()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUncoverFactor", GetUncoverFactor47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// Void member. The id can be checked only through GetHitId.
        /// </summary>
        public virtual unsafe void SetHitId(int iHitId)
        {
            object[] __Args = new object[] { iHitId };
            CallNative(Reference, "SetHitId", SetHitId48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The (int) unboxing requires an exact boxed int from CallNative. A null result throws
        /// NullReferenceException.
        /// </summary>
        public virtual unsafe int GetHitId()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetHitId", GetHitId49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }
    }
}
