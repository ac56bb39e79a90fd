using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native float data array, including ring-buffer and NaN-marker settings; the double
    /// and unsigned int wrappers mirror it with only the element type changed.
    /// </summary>
    public class CIDataArray_float : CWrapperHelper, IDataArray_float
    {

        public unsafe CalteVik.IDataArray_float* Reference;

        public unsafe CIDataArray_float():
            base()
        {
            // Set true only once the body finishes, so the finally block disposes just on an
            // exception.
            bool noexcept = false;
            try
            {
                // Starts detached with a null native pointer.
                Reference = (CalteVik.IDataArray_float*)0;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CIDataArray_float(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // The address is reinterpreted without checking its type.
                Reference = (CalteVik.IDataArray_float*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CIDataArray_float(CalteVik.IDataArray_float* Arg):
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
        /// Swaps the native target; the old pointer is not released here.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IDataArray_float* Arg)
        {
            Reference = Arg;
        }
        private List<String> SetEvaluationType0_Signature()
        {
            List<String> Ret = new List<String>();
            // Evaluation type is a native enum from IMeasData.
            Ret.Add("CalteVik::IMeasData::ParameterEvaluation");
            return Ret;
        }

        private List<String> SetCount1_Signature()
        {
            List<String> Ret = new List<String>();
            // The count is paired with a bool flag, in that order.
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
            // Ring-buffer mode is a single bool switch.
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
            // Capacity is an unsigned int, so negative values cannot be expressed natively.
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
            // Index first, then the float value.
            Ret.Add("unsigned int");
            Ret.Add("float");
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
            // The marker value for missing data uses the array's element type, here float.
            Ret.Add("float");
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
            // Start index is unsigned, like the count and capacity.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> GetDataStartIndex15_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

    } // end of class CIDataArray_float

} // end of namespace DordeNia
