namespace DordeNia
{
    using System.Collections.Generic;

    /// <summary>
    /// Wraps the native smart pointer for a 3D hot-spot symbol. The private methods list native
    /// parameter types per mirrored overload, in call order.
    /// </summary>
    public class CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol : CI3DHotSpotSymbol
    {
        /// <summary>
        /// Holds a native address, so the garbage collector neither tracks nor frees the object
        /// behind it.
        /// </summary>
        public unsafe CalteVik.dw* Reference;

        //Constructor #0
        private List<string> CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol0_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #1
        private List<string> CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol1_Signature()
        {
            List<string> ret = new List<string>();
            // Two char* entries precede the display pointer; dropping one would make this list
            // identical to constructor #0 and match the wrong overload.
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        //Constructor #2
        private List<string> CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol2_Signature()
        {
            List<string> ret = new List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        //Constructor #3
        private List<string> CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol3_Signature()
        {
            List<string> ret = new List<string>();
            // The template text must match the native type name exactly, including the missing
            // space after the comma.
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DHotSpotSymbol,CalteVik::I3DHotSpotSymbol>");
            return ret;
        }
        //Constructor #4
        private List<string> CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol4_Signature()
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
            // Dereferencing takes no arguments, so this list stays empty.
            return new List<string>();
        }
    }
}
