namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D marker extension. Each private method returns the
    /// native parameter types of one mirrored constructor or method, in call order.
    /// </summary>
    public class CSmartPtr_C3DMarkerExt_I3DMarkerExt : CI3DMarkerExt
    {
        /// <summary>
        /// Points at native memory, not a managed object, so the garbage collector neither moves
        /// nor frees what it points to.
        /// </summary>
        public unsafe CalteVik.dv* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt0_Signature()
        {
            List<string> ret = new List<string>();
            // The one-string overload takes a single char* before the display, while constructor
            // #1 takes two, so the count and order here must match the native overload.
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt1_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt2_Signature()
        {
            List<string> ret = new List<string>();
            // Takes a raw base pointer rather than the typed smart pointer of constructor #3.
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt3_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DMarkerExt,CalteVik::I3DMarkerExt>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DMarkerExt_I3DMarkerExt4_Signature()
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
