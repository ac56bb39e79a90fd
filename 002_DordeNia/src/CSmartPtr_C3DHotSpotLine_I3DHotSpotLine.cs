namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D hot-spot line. Each private method gives the
    /// parameter types of one native overload, in order.
    /// </summary>
    public class CSmartPtr_C3DHotSpotLine_I3DHotSpotLine : CI3DHotSpotLine
    {
        /// <summary>
        /// Holds a raw native address that the garbage collector never tracks or frees.
        /// </summary>
        public unsafe CalteVik.dz* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine0_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine1_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            // Constructor #1 and Create share this three-entry shape, char*, char*, display
            // pointer; keep both in step if the native signature changes.
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine2_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine3_Signature()
        {
            List<string> ret = new List<string>();
            // Copy constructor form: the type string must equal the native template name character
            // for character.
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DHotSpotLine,CalteVik::I3DHotSpotLine>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DHotSpotLine_I3DHotSpotLine4_Signature()
        {
            // An empty list marks the parameterless native constructor.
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
            // Dereferencing has no parameters, hence the empty list.
            return new List<string>();
        }
    }
}
