using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native double data array, mirroring the float variant.
    /// </summary>
    public class CIDataArray_double : CWrapperHelper, IDataArray_double
    {

        public unsafe CalteVik.IDataArray_double* Reference;

        public unsafe CIDataArray_double():
            base()
        {
            // Disposes the base only when the body below threw.
            bool noexcept = false;
            try
            {
                // Null pointer until a native array is attached.
                Reference = (CalteVik.IDataArray_double*)0;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CIDataArray_double(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // The IntPtr is taken as-is without validation.
                Reference = (CalteVik.IDataArray_double*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CIDataArray_double(CalteVik.IDataArray_double* Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                Reference = Arg;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// Replaces the pointer without releasing the earlier one.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IDataArray_double* Arg)
        {
            Reference = Arg;
        }
        private List<String> SetEvaluationType0_Signature()
        {
            List<String> Ret = new List<String>();
            // Native enum parameter from IMeasData.
            Ret.Add("CalteVik::IMeasData::ParameterEvaluation");
            return Ret;
        }

        private List<String> SetCount1_Signature()
        {
            List<String> Ret = new List<String>();
            // Unsigned count followed by a bool flag.
            Ret.Add("unsigned int");
            Ret.Add("bool");
            return Ret;
        }

        private List<String> GetCount2_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetRingbufferMode3_Signature()
        {
            List<String> Ret = new List<String>();
            // One bool toggles ring-buffer mode.
            Ret.Add("bool");
            return Ret;
        }

        private List<String> GetRingbufferMode4_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetRingbufferCapacity5_Signature()
        {
            List<String> Ret = new List<String>();
            // Capacity is unsigned; negative sizes are not representable.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> GetRingbufferCapacity6_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetValue7_Signature()
        {
            List<String> Ret = new List<String>();
            // Index, then the double value; only the value type differs from the float wrapper.
            Ret.Add("unsigned int");
            Ret.Add("double");
            return Ret;
        }

        private List<String> SetAxisType8_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::ICoreTypes::AxisType");
            return Ret;
        }

        private List<String> GetAxisType9_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetScaleType10_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::ICoreTypes::ScaleType");
            return Ret;
        }

        private List<String> GetScaleType11_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetNotANumberValue12_Signature()
        {
            List<String> Ret = new List<String>();
            // The NaN marker is a double here, matching the element type.
            Ret.Add("double");
            return Ret;
        }

        private List<String> GetNotANumberValue13_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetDataStartIndex14_Signature()
        {
            List<String> Ret = new List<String>();
            // Unsigned start index.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> GetDataStartIndex15_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

    } // end of class CIDataArray_double

} // end of namespace DordeNia
