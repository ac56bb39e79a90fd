using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Managed side of the native smart pointer pairing CImageData with IImageData; its layout
    /// matches the style-resource wrapper.
    /// </summary>
    public class CSmartPtr_CImageData_IImageData : CIImageData
    {

        /// <summary>
        /// Points at the smart-pointer object itself.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_CImageData_IImageData* Reference;

        private List<String> CSmartPtr_CImageData_IImageData0_Signature()
        {
            List<String> Ret = new List<String>();
            // A name string and the chart display.
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> CSmartPtr_CImageData_IImageData1_Signature()
        {
            List<String> Ret = new List<String>();
            // Two strings, then the display, the same as Create.
            Ret.Add("char*");
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> CSmartPtr_CImageData_IImageData2_Signature()
        {
            List<String> Ret = new List<String>();
            // Built from a raw CPtr pointer.
            Ret.Add("CalteVik::CPtr*");
            return Ret;
        }

        private List<String> CSmartPtr_CImageData_IImageData3_Signature()
        {
            List<String> Ret = new List<String>();
            // A copy from another smart pointer of the same type.
            Ret.Add("CalteVik::CSmartPtr<CalteVik::CImageData,CalteVik::IImageData>");
            return Ret;
        }

        private List<String> CSmartPtr_CImageData_IImageData4_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> Create5_Signature()
        {
            List<String> Ret = new List<String>();
            // Create needs both strings; Find needs only the first.
            Ret.Add("char*");
            Ret.Add("char*");
            Ret.Add("CalteVik::CChartDisplay*");
            return Ret;
        }

        private List<String> Find6_Signature()
        {
            List<String> Ret = new List<String>();
            // A name and a display for the lookup.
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

    } // end of class CSmartPtr_CImageData_IImageData

} // end of namespace DordeNia
