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
    
    
        private List<string> GetText3_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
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
    
    }
}
