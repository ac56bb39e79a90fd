using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native style resource table smart pointer. The private methods list native parameter
    /// types, in declared order, so a managed call can be matched to one native overload.
    /// </summary>
    public class CSmartPtr_CStyleResourceTable_IStyleResourceTable : CIStyleResourceTable
    {
        /// <summary>
        /// Pointer to the native object. The unsafe modifier means code using it must compile with
        /// unsafe enabled.
        /// </summary>
        public unsafe CalteVik.da* Reference;

        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable0_Signature()
        {
            List<string> lstSig = new List<String>();
            // Order matters: matching compares types position by position, so a string then a
            // chart display differs from the reverse.
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable1_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("char*");
            lstSig.Add("char*");
            lstSig.Add("CalteVik::CChartDisplay*");
            return lstSig;
        }

        /// <summary>
        /// Single parameter of the native base pointer type, unlike the copy form below, which
        /// takes the full smart pointer type.
        /// </summary>
        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable2_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("CalteVik::CPtr*");
            return lstSig;
        }

        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable3_Signature()
        {
            List<string> lstSig = new List<String>();
            lstSig.Add("CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>");
            return lstSig;
        }

        private List<string> CSmartPtr_CStyleResourceTable_IStyleResourceTable4_Signature()
        {
            // An empty list stands for the native overload that takes no arguments.
            List<string> lstSig = new List<String>();
            return lstSig;
        }

        /// <summary>
        /// Same parameter list as the second constructor signature, so create and find mirror the
        /// two named constructors.
        /// </summary>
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
            List<string> lstSig = new List<String>();
            return lstSig;
        }

    }
}
