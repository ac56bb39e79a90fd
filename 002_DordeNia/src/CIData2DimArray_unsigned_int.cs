using DordeNia;
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
namespace DordeNia
    {
    /// <summary>
    /// Wraps a pointer to a native two-dimensional unsigned-int data array. Like the annotation
    /// wrapper, it only stores the pointer it is given.
    /// </summary>
    public class CIData2DimArray_unsigned_int : CWrapperHelper, IData2DimArray_unsigned_int
        {
        public unsafe CalteVik.cf* Reference;
        /// <summary>
        /// Creates an unbound wrapper with a null Reference. SetIFReference must bind it before any
        /// native call.
        /// </summary>
        public unsafe CIData2DimArray_unsigned_int()
            {
            bool success = false;
            try
                {
                Reference = null;
                success = true;
                }
            finally
                {
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        /// <summary>
        /// Reinterprets the address held by Arg as an array pointer without validating it.
        /// </summary>
        public unsafe CIData2DimArray_unsigned_int(IntPtr Arg)
            {
            bool success = false;
            try
                {
                Reference = (CalteVik.cf*)Arg.ToPointer();
                success = true;
                }
            finally
                {
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        public unsafe CIData2DimArray_unsigned_int(CalteVik.cf* Arg)
            {
            bool success = false;
            try
                {
                Reference = Arg;
                success = true;
                }
            finally
                {
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        /// <summary>
        /// Replaces the bound array. The earlier pointer is not released.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.cf* Arg)
            {
            Reference = Arg;
            }
        List<String> SetEvaluationType0_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::IMeasData::ParameterEvaluation");
            return args;
            }
        /// <summary>
        /// The native call takes three unsigned ints followed by two bools. GetIndexCount2 lists
        /// the same three unsigned ints, so the counts come back through its parameters.
        /// </summary>
        List<String> SetIndexCount1_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("unsigned int");
            args.Add("unsigned int");
            args.Add("bool");
            args.Add("bool");
            return args;
            }
        List<String> GetIndexCount2_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("unsigned int");
            args.Add("unsigned int");
            return args;
            }
        /// <summary>
        /// The reserved count is followed by two bool flags, in the same trailing shape as
        /// SetIndexCount1.
        /// </summary>
        List<String> SetReservedDataCount3_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("bool");
            args.Add("bool");
            return args;
            }
        List<String> GetReservedDataCount4_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        List<String> SetRingbufferMode5_Signature()
            {
            List<String> args = new List<String>();
            args.Add("bool");
            return args;
            }
        List<String> GetRingbufferMode6_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// The capacity takes one extra bool after the count.
        /// </summary>
        List<String> SetRingbufferCapacity7_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("bool");
            return args;
            }
        List<String> GetRingbufferCapacity8_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Appending rows takes two unsigned int arguments.
        /// </summary>
        List<String> AppendNewRows9_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("unsigned int");
            return args;
            }
        /// <summary>
        /// SetValue passes three unsigned ints in the order listed here. Reordering this list would
        /// change how arguments are converted.
        /// </summary>
        List<String> SetValue10_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            args.Add("unsigned int");
            args.Add("unsigned int");
            return args;
            }
        List<String> SetAxisType11_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::ICoreTypes::AxisType");
            return args;
            }
        List<String> GetAxisType12_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        List<String> SetScaleType13_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::ICoreTypes::ScaleType");
            return args;
            }
        List<String> GetScaleType14_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// The not-a-number marker is itself an unsigned int. Integer data has no NaN of its own,
        /// so one ordinary value is set aside for this.
        /// </summary>
        List<String> SetNotANumberValue15_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int");
            return args;
            }
        List<String> GetNotANumberValue16_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
    }
}
