using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native unsigned int data array; its layout follows the float and double wrappers.
    /// </summary>
    public class CIDataArray_unsigned_int : CWrapperHelper, IDataArray_unsigned_int
    {

        public unsafe CalteVik.IDataArray_unsigned_int* Reference;

        public unsafe CIDataArray_unsigned_int():
            base()
        {
            // The finally block disposes the base only if the body threw.
            bool noexcept = false;
            try
            {
                // Detached by default with a null pointer.
                Reference = (CalteVik.IDataArray_unsigned_int*)0;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CIDataArray_unsigned_int(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // Reinterprets the address without any check.
                Reference = (CalteVik.IDataArray_unsigned_int*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CIDataArray_unsigned_int(CalteVik.IDataArray_unsigned_int* Arg):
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
        /// Overwrites the pointer; ownership of the old one is not handled here.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IDataArray_unsigned_int* Arg)
        {
            Reference = Arg;
        }
        private List<String> SetEvaluationType0_Signature()
        {
            // Evaluation type is a native IMeasData enum.
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::IMeasData::ParameterEvaluation");
            return Ret;
        }

        private List<String> SetCount1_Signature()
        {
            List<String> Ret = new List<String>();
            // Unsigned count, then a bool flag.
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
            // Ring-buffer mode is a bool.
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
            // Capacity is unsigned int.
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
            // Both the index and the value are unsigned int; the first is the index.
            Ret.Add("unsigned int");
            Ret.Add("unsigned int");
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
            // The marker value is unsigned here too, so no real NaN exists; some integer value
            // must stand for missing data.
            Ret.Add("unsigned int");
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
            // Start index is unsigned.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> GetDataStartIndex15_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

    } // end of class CIDataArray_unsigned_int

} // end of namespace DordeNia
