using System.Collections.Generic;

namespace DordeNia
{
    /********************************************************************/
    /**** CSmartPtr_CBufferDisplayObject_IBufferDisplayObject declaration ****/
    public class CSmartPtr_CBufferDisplayObject_IBufferDisplayObject : CIBufferDisplayObject
    {

        /// <summary>
        /// This field is separate from the inherited CIBufferDisplayObject.Reference and hides it.
        /// It points at the native smart-pointer object, and setting one field never sets the
        /// other.
        /// </summary>
        public unsafe CalteVik.CSmartPtr_CBufferDisplayObject_IBufferDisplayObject* Reference;

        // Parameters signature methods
        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject0_Signature()
        {
            // Overloads 0 to 4 carry the class name and so describe the native smart pointer's
            // constructors. They take a name and display, two names and a display, a CPtr*,
            // another smart pointer of the same type, or nothing.
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject1_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("char*");
            functionSignature.Add("char*");
            functionSignature.Add("CalteVik::CChartDisplay*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject2_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CPtr*");
            return functionSignature;
        }

        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject3_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CSmartPtr<CalteVik::CBufferDisplayObject,CalteVik::IBufferDisplayObject>");
            return functionSignature;
        }

        private List<string> CSmartPtr_CBufferDisplayObject_IBufferDisplayObject4_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> Create5_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Same parameter types as overload 1, while Find6 matches overload 0.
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
