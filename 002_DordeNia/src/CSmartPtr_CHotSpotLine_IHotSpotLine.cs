using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native hotspot line smart pointer. Each private method gives one native call's
    /// parameter types in order; the number in its name keeps the overloads apart.
    /// </summary>
    public class CSmartPtr_CHotSpotLine_IHotSpotLine : CIHotSpotLine
    {
        /// <summary>
        /// Pointer to the native hotspot line; reading it needs an unsafe context.
        /// </summary>
        public unsafe CalteVik.dd* Reference;

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine0_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine1_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine2_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("CalteVik::CPtr*");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine3_Signature()
        {
            List<string> lstSig = new List<String>();
            // Copy form: the text must match the native template name exactly, including the comma
            // with no space.
            lstSig.Add("CalteVik::CSmartPtr<CalteVik::CHotSpotLine,CalteVik::IHotSpotLine>");
            return lstSig;
        }

        private List<string> CSmartPtr_CHotSpotLine_IHotSpotLine4_Signature()
        {
            // No entries means the native overload takes no arguments.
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
            // Find takes one string fewer than create; the chart display pointer always comes
            // last.
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> operator__ref7_Signature()
        {
            List<string> lstSig = new List<String>();
            return lstSig;
        }

    }
}
