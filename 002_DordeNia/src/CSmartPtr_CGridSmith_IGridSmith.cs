//------------------------------------------------------------------------------
// SmartPtr class
//------------------------------------------------------------------------------
using CalteVik;
using DordeNia;
using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Class CSmartPtr_CGridSmith_IGridSmith encapsulates smart pointer.
    /// </summary>
    public class CSmartPtr_CGridSmith_IGridSmith : CIGridSmith
    {

        /// <summary>
        /// Raw pointer to the native smart-pointer object. This class only declares it.
        /// </summary>
        public unsafe dl* Reference;

        /// <summary>
        /// Constructor 0 takes the same parameters as Find6, and constructor 1 the same as Create5.
        /// </summary>
        private List<String> CSmartPtr_CGridSmith_IGridSmith0_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> CSmartPtr_CGridSmith_IGridSmith1_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> CSmartPtr_CGridSmith_IGridSmith2_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::CPtr*");
            return signature;
        }

        private List<String> CSmartPtr_CGridSmith_IGridSmith3_Signature()
        {
            List<String> signature = new List<String>();
            // The parameter type is this smart pointer itself, so this entry records the copy
            // constructor.
            signature.Add("CalteVik::CSmartPtr<CalteVik::CGridSmith,CalteVik::IGridSmith>");
            return signature;
        }

        /// <summary>
        /// Constructor 4 takes no parameters.
        /// </summary>
        private List<String> CSmartPtr_CGridSmith_IGridSmith4_Signature()
        {
            return new List<String>();
        }

        private List<String> Create5_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> Find6_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> operator__ref7_Signature()
        {
            // operator__ref takes no parameters.
            return new List<String>();
        }
    }
}
