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
    /// Class CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith encapsulates smart pointer.
    /// </summary>
    public class CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith : CICoordinateSystemSmith
    {

        /// <summary>
        /// Raw pointer to the native smart-pointer object. This class only declares it.
        /// </summary>
        public unsafe dk* Reference;

        /// <summary>
        /// Constructor 0 takes the same parameters as Find6, and constructor 1 the same as Create5.
        /// </summary>
        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith0_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith1_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            signature.Add("char*");
            signature.Add("CalteVik::CChartDisplay*");
            return signature;
        }

        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith2_Signature()
        {
            List<String> signature = new List<String>();
            // Wraps an existing native CPtr passed by pointer.
            signature.Add("CalteVik::CPtr*");
            return signature;
        }

        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith3_Signature()
        {
            List<String> signature = new List<String>();
            // The parameter type is this smart pointer itself, so this entry records the copy
            // constructor.
            signature.Add("CalteVik::CSmartPtr<CalteVik::CCoordinateSystemSmith,CalteVik::ICoordinateSystemSmith>");
            return signature;
        }

        /// <summary>
        /// Constructor 4 takes no parameters.
        /// </summary>
        private List<String> CSmartPtr_CCoordinateSystemSmith_ICoordinateSystemSmith4_Signature()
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

        /// <summary>
        /// Takes no parameters.
        /// </summary>
        private List<String> operator__ref7_Signature()
        {
            return new List<String>();
        }
    }
}
