using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
#pragma warning disable 1692, 1591

namespace DordeNia
{
    /// <summary>
    /// Derives from CIContextGroup but declares its own Reference field, which hides the inherited
    /// one. Code that reads Reference through a CIContextGroup variable gets the base field, not
    /// this one.
    /// </summary>
    public class CSmartPtr_CContextGroup_IContextGroup : CIContextGroup
    {
        public unsafe CalteVik.bb* Reference;

        /// <summary>
        /// Constructor overloads 0 to 4 take, in turn: a char* and a display pointer; two char* and
        /// a display pointer; a CPtr*; another smart pointer of this type; and nothing. Create5
        /// takes the same arguments as overload 1, and Find6 the same as overload 0.
        /// </summary>
        private List<string> CSmartPtr_CContextGroup_IContextGroup0_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("CalteVik::CChartDisplay*");
            return lSignature;
        }
        private List<string> CSmartPtr_CContextGroup_IContextGroup1_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("char*");
            lSignature.Add("CalteVik::CChartDisplay*");
            return lSignature;
        }
        private List<string> CSmartPtr_CContextGroup_IContextGroup2_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CPtr*");
            return lSignature;
        }
        private List<string> CSmartPtr_CContextGroup_IContextGroup3_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>");
            return lSignature;
        }
        private List<string> CSmartPtr_CContextGroup_IContextGroup4_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> Create5_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("char*");
            lSignature.Add("CalteVik::CChartDisplay*");
            return lSignature;
        }
        private List<string> Find6_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("CalteVik::CChartDisplay*");
            return lSignature;
        }
        private List<string> operator__ref7_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
    }
}
#pragma warning restore 1692, 1591
