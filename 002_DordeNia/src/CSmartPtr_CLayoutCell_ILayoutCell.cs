using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for CSmartPtr template unit and objects.
    /// </summary>
    public class CSmartPtr_CLayoutCell_ILayoutCell : CILayoutCell
    {

        /// <summary>
        /// This field is declared without new. If the base class also has a field named Reference,
        /// this one hides it, and code typed as the base reads the other field. No constructor is
        /// declared here, so this field starts null.
        /// </summary>
        unsafe public CalteVik.cw* Reference;
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Create5 lists the same three types as list 1, and Find6 lists the same two as list 0.
        /// </summary>
        private List<string> CSmartPtr_CLayoutCell_ILayoutCell0_Signature()
        {
            return new List<string>() {
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> CSmartPtr_CLayoutCell_ILayoutCell1_Signature()
        {
            return new List<string>() {
                    "char*",
                    "char*",
                    "CalteVik::CChartDisplay*"
                };
        }

        private List<string> CSmartPtr_CLayoutCell_ILayoutCell2_Signature()
        {
            return new List<string>() {
                    "CalteVik::CPtr*"
                };
        }

        private List<string> CSmartPtr_CLayoutCell_ILayoutCell3_Signature()
        {
            return new List<string>() {
                    "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>"
                };
        }

        private List<string> CSmartPtr_CLayoutCell_ILayoutCell4_Signature()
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
