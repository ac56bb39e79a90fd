namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D hot-spot text. Each private method lists one native
    /// overload's parameter types, in order.
    /// </summary>
    public class CSmartPtr_C3DHotSpotText_I3DHotSpotText : CI3DHotSpotText
    {
        /// <summary>
        /// Holds a native address the garbage collector does not track or free.
        /// </summary>
        public unsafe CalteVik.eb* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText0_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText1_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText2_Signature()
        {
            List<string> ret = new List<string>();
            // A raw base pointer overload, distinct from the typed smart-pointer copy form of
            // constructor #3.
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText3_Signature()
        {
            List<string> ret = new List<string>();
            // The template string must match the native type name character for character.
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DHotSpotText,CalteVik::I3DHotSpotText>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DHotSpotText_I3DHotSpotText4_Signature()
        {
            // An empty list stands for the parameterless native constructor.
            return new List<string>();
        }
        //Method #5
        private List<string> Create5_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }

        //Method #6
        private List<string> Find6_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }

        //Method #7
        private List<string> operator__ref7_Signature()
        {
            // Dereferencing takes no arguments, hence the empty list.
            return new List<string>();
        }
    }
}
