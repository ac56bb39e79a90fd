using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native hotspot range smart pointer, with the same signature layout as the hotspot
    /// line wrapper, so both stay matched the same way.
    /// </summary>
    public class CSmartPtr_CHotSpotRange_IHotSpotRange : CIHotSpotRange
    {
        /// <summary>
        /// Pointer to the native hotspot range; using it requires unsafe code.
        /// </summary>
        public unsafe CalteVik.de* Reference;

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange0_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange1_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange2_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("CalteVik::CPtr*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange3_Signature()
        {
            List<string> lstSig = new List<String>();
            // The type string must equal the native template name, or this copy overload will not
            // match.
            lstSig.Add("CalteVik::CSmartPtr<CalteVik::CHotSpotRange,CalteVik::IHotSpotRange>");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotRange_IHotSpotRange4_Signature()
        {
            List<string> lstSig = new List<String>();
            return lstSig;
        }

        private List<string> Create5_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> Find6_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> operator__ref7_Signature()
        {
            // Empty list: the reference operator takes no arguments.
            List<string> lstSig = new List<String>();
            return lstSig;
        }

    }
}
