using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for CSmartPtr template unit and objects.
    /// </summary>
    public class CSmartPtr_CMarkerExt_IMarkerExt : CIMarkerExt
    {

        /// <summary>
        /// This hides CIMarkerExt.Reference, which has a different pointer type, so code holding
        /// this object as CIMarkerExt reads that field. No constructor is declared here, so the
        /// base constructor nulls that field, and this one also starts null.
        /// </summary>
        unsafe public CalteVik.cx* Reference;
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Create5 lists the same three types as list 1, and Find6 lists the same two as list 0.
        /// </summary>
        private List<string> CSmartPtr_CMarkerExt_IMarkerExt0_Signature()
        {
            return new List<string>() {
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> CSmartPtr_CMarkerExt_IMarkerExt1_Signature()
        {
            return new List<string>() {
                    "char*",
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> CSmartPtr_CMarkerExt_IMarkerExt2_Signature()
        {
            return new List<string>() {
                    "CalteVik::CPtr*"
                };
        }

        private List<string> CSmartPtr_CMarkerExt_IMarkerExt3_Signature()
        {
            return new List<string>() {
                    "CalteVik::CSmartPtr<CalteVik::CMarkerExt,CalteVik::IMarkerExt>"
                };
        }

        private List<string> CSmartPtr_CMarkerExt_IMarkerExt4_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> Create5_Signature()
        {
            return new List<string>() {
                    "char*",
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> Find6_Signature()
        {
            return new List<string>() {
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> operator__ref7_Signature()
        {
            return new List<string>() {

                };
        }

        #endregion
    }
}
