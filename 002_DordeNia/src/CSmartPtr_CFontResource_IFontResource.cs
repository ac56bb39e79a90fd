using System.Collections.Generic;

using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// No constructor is declared, so C# supplies a parameterless one and Reference starts null.
    /// </summary>
    public class CSmartPtr_CFontResource_IFontResource : CIFontResource
    {
        public unsafe CalteVik.cv* Reference;
    

    
        /// <summary>
        /// Overloads 0 to 4 describe native constructors. Overload 3 takes another CSmartPtr by
        /// value, and overload 4 takes nothing.
        /// </summary>
        private List<string> CSmartPtr_CFontResource_IFontResource0_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
    		Params.Add("CalteVik::CChartDisplay*");
            return Params;
        }
    
    
        private List<string> CSmartPtr_CFontResource_IFontResource1_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
    		Params.Add("char*");
    		Params.Add("CalteVik::CChartDisplay*");
            return Params;
        }
    
    
        private List<string> CSmartPtr_CFontResource_IFontResource2_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CPtr*");
            return Params;
        }
    
    
        private List<string> CSmartPtr_CFontResource_IFontResource3_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::CSmartPtr<CalteVik::CFontResource,CalteVik::IFontResource>");
            return Params;
        }
    
    
        private List<string> CSmartPtr_CFontResource_IFontResource4_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Create5 has the same parameter list as constructor overload 1, and Find6 has the same
        /// list as overload 0.
        /// </summary>
        private List<string> Create5_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
    		Params.Add("char*");
    		Params.Add("CalteVik::CChartDisplay*");
            return Params;
        }
    
    
        private List<string> Find6_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
    		Params.Add("CalteVik::CChartDisplay*");
            return Params;
        }
    
    
        private List<string> operator__ref7_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    }
}
