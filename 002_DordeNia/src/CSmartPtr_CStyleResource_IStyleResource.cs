using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Managed side of a native smart pointer pairing CStyleResource with IStyleResource; it adds
    /// its own Reference to what CIStyleResource provides.
    /// </summary>
    public class CSmartPtr_CStyleResource_IStyleResource : CIStyleResource
    {

        /// <summary>
        /// Typed as the smart-pointer object rather than the bare interface.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_CStyleResource_IStyleResource* Reference;

        private List<String> CSmartPtr_CStyleResource_IStyleResource0_Signature()
        {
            List<String> Ret = new List<String>();
            // A name string plus the owning chart display.
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> CSmartPtr_CStyleResource_IStyleResource1_Signature()
        {
            List<String> Ret = new List<String>();
            // Two strings before the display pointer; Create uses the same layout.
            Ret.Add("char*");
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> CSmartPtr_CStyleResource_IStyleResource2_Signature()
        {
            List<String> Ret = new List<String>();
            // Built from a raw CPtr pointer.
            Ret.Add("CalteVik::CPtr*");
            return Ret;
        }

        private List<String> CSmartPtr_CStyleResource_IStyleResource3_Signature()
        {
            List<String> Ret = new List<String>();
            // A copy from another smart pointer of the same type.
            Ret.Add("CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>");
            return Ret;
        }

        private List<String> CSmartPtr_CStyleResource_IStyleResource4_Signature()
        {
            // No-argument form.
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> Create5_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("char*");
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> Find6_Signature()
        {
            List<String> Ret = new List<String>();
            // Find takes a name and a display, not the second string that Create takes.
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> operator__ref7_Signature()
        {
            // The dereference operator takes no parameters.
            List<String> Ret = new List<String>();
            return Ret;
        }

    } // end of class CSmartPtr_CStyleResource_IStyleResource

} // end of namespace DordeNia
