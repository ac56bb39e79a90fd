namespace DordeNia
{
    using CalteVik;
    
    
    /// <summary>
    /// Managed side of the native CSmartPtr&lt;C3DCurve,I3DCurve&gt;. Its _Signature methods list
    /// the native parameter types of the constructors (indices 0 to 4) and of its other members.
    /// </summary>
    public class CSmartPtr_C3DCurve_I3DCurve : CI3DCurve
    {
        
        public unsafe CalteVik.ec* Reference;
        
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve0_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve1_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::CPtr*");
            return ret;
        }
        
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve3_Signature()
        {
            // Takes another CSmartPtr with the same template arguments.
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::CSmartPtr<CalteVik::C3DCurve,CalteVik::I3DCurve>");
            return ret;
        }
        
        /// <summary>
        /// The constructor with no arguments.
        /// </summary>
        private System.Collections.Generic.List<string> CSmartPtr_C3DCurve_I3DCurve4_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// Has the same parameter list as constructor 1, just as Find6 matches constructor 0.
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
            return new System.Collections.Generic.List<string>();
        }
    }
}
