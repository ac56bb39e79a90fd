using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Declares no constructor, so construction goes through the base parameterless one, which
    /// leaves the base Reference null. The Reference below hides that base field: code that holds
    /// this object as CI3DCoordinateSystem reads the base pointer, and this class never sets it.
    /// </summary>
    public class CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem : CI3DCoordinateSystem
    {
        // the unmanaged reference pointer for this wrapper object
        public unsafe CalteVik.CSmartPtr<CalteVik.C3DCoordinateSystem,CalteVik.I3DCoordinateSystem>* Reference;
        /// <summary>
        /// Constructor lists 0 to 4 are: one char* with a CChartDisplay*; two char* with a
        /// CChartDisplay*; a CPtr*; the same smart pointer type; and none.
        /// </summary>
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem0_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem1_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystem,CalteVik::I3DCoordinateSystem>");
            return ret;
        }
        private System.Collections.Generic.List<string> CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem4_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        /// <summary>
        /// Create5 takes the same list as constructor 1, and Find6 takes the same list as
        /// constructor 0.
        /// </summary>
        private System.Collections.Generic.List<string> Create5_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        private System.Collections.Generic.List<string> Find6_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        private System.Collections.Generic.List<string> operator__ref7_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
    }
}
