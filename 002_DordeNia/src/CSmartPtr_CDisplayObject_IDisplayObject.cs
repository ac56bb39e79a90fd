using System.Collections.Generic;

namespace DordeNia
{
    /************************************************************/
    /**** CSmartPtr_CDisplayObject_IDisplayObject declaration ****/
    public class CSmartPtr_CDisplayObject_IDisplayObject : CIDisplayObject
    {

        /// <summary>
        /// Points at the native smart-pointer object itself, not directly at an IDisplayObject.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_CDisplayObject_IDisplayObject* Reference;

        // Parameters signature methods
        private List<string> CSmartPtr_CDisplayObject_IDisplayObject0_Signature()
        {
            // Overloads 0 to 4 carry the class name, so they describe the native smart pointer's
            // constructors. They take a name and display, two names and a display, a CPtr*,
            // another smart pointer of the same type, or nothing.
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CDisplayObject_IDisplayObject1_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CDisplayObject_IDisplayObject2_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CPtr*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CDisplayObject_IDisplayObject3_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>");
            return functionSignature;
        }

        private List<string> CSmartPtr_CDisplayObject_IDisplayObject4_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> Create5_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Same parameter types as overload 1, while Find6 matches overload 0. Keep each pair
            // aligned.
            functionSignature.Add("char*");
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> Find6_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> operator__ref7_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }
    }
}
