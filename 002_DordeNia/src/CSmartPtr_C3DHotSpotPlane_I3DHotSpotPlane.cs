namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D hot-spot plane. The private methods record native
    /// parameter types per overload, in call order.
    /// </summary>
    public class CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane : CI3DHotSpotPlane
    {
        /// <summary>
        /// Points into native memory; the garbage collector neither moves nor frees it.
        /// </summary>
        public unsafe CalteVik.ea* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane0_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane1_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            // The second char* is what separates this overload from constructor #0, which takes
            // one string before the display.
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane2_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane3_Signature()
        {
            List<string> ret = new List<string>();
            // Must match the native template name exactly, including spacing and namespaces.
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DHotSpotPlane,CalteVik::I3DHotSpotPlane>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane4_Signature()
        {
            // An empty list corresponds to the parameterless native constructor.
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
            // Dereferencing takes no arguments, so nothing is listed.
            return new List<string>();
        }
    }
}
