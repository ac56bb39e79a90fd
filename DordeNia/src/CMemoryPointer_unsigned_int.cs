using DordeNia;
using System;
using System.Reflection;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
namespace DordeNia
    {
    /// <summary>
    /// Wraps a native memory pointer over unsigned ints. Unlike the interface wrappers, it holds
    /// its own copy of the native object.
    /// </summary>
    public class CMemoryPointer_unsigned_int : CWrapperHelper
        {
        public unsafe CalteVik.ce* Reference;
        public unsafe CMemoryPointer_unsigned_int(IntPtr Arg)
            {
            bool success = false;
            try
                {
                // Copies 16 bytes from the given address instead of keeping the caller's pointer,
                // so this wrapper owns a separate copy of the native object.
                Reference = (CalteVik.ce*)CopyObject(Arg.ToPointer(), 16);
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
        List<String> CMemoryPointer_unsigned_int0_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::CMemoryPointer<unsigned int>");
            return args;
            }
        /// <summary>
        /// This overload takes a pointer to the unsigned int data followed by an unsigned int.
        /// </summary>
        List<String> CMemoryPointer_unsigned_int1_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int*");
            args.Add("unsigned int");
            return args;
            }
        List<String> CMemoryPointer_unsigned_int2_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Reads the first 8 bytes of the copied object as a pointer and converts it through the
        /// "unsigned int*" return rule. Steps run in order: convert arguments, read, convert
        /// result, reconvert arguments, then FreeMemory.
        /// </summary>
        public virtual unsafe UInt32 Values()
           {
            List<object> methodArgs = new List<object>();
            List<object> ReferenceArgs = new List<object>();
            List<string> methodSignature = new List<string>();
            IntPtr retVal;
            List<object> TempArgs = ConvertArgs(methodArgs, MethodBase.GetCurrentMethod(), methodSignature);
            // Reference must not be null here, because it is dereferenced directly.
            retVal = new IntPtr(((long*)(Reference))[0]);
            UInt32 voidStar = (UInt32)ConvertReturn(typeof(UInt32), "unsigned int*", retVal);

            ReConvertArgs(methodArgs, TempArgs, MethodBase.GetCurrentMethod(), methodSignature);
            FreeMemory();
            return voidStar;
            }
        List<String> Values3_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        List<String> Count4_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Set takes the same pointer-then-unsigned-int pair as the second overload.
        /// </summary>
        List<String> Set5_Signature()
            {
            List<String> args = new List<String>();
            args.Add("unsigned int*");
            args.Add("unsigned int");
            return args;
            }

        /// <summary>
        /// An empty memory pointer: no values, count 0.
        /// </summary>
        public unsafe CMemoryPointer_unsigned_int()
        {
            try
            {
                Reference = (CalteVik.ce*)CopyObject(null, 16);
            }
            catch
            {
                Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// Holds a copy of the first Count values of Values.
        /// </summary>
        public unsafe CMemoryPointer_unsigned_int(uint[] Values, uint Count) : this()
        {
            Set(Values, Count);
        }

        /// <summary>
        /// Number of values held. The native layout is the data pointer first, then the count.
        /// </summary>
        public virtual unsafe uint Count()
        {
            if (Reference == null)
                return 0;
            return (uint)*(long*)((byte*)Reference + 8);
        }

        /// <summary>
        /// Replaces the held values by a copy of the first Count values of Values (fewer when Values is
        /// shorter); the copy belongs to this wrapper and is released with it.
        /// </summary>
        public virtual unsafe void Set(uint[] Values, uint Count)
        {
            ReleaseValues();
            int Available = Values == null ? 0 : Values.Length;
            int Used = (int)System.Math.Min((long)Count, (long)Available);
            // One zero element more than the values, so the char data also reads as a C string.
            System.IntPtr Data = System.Runtime.InteropServices.Marshal.AllocHGlobal((Used + 1) * 4);
            for (int i = 0; i < 4; i++)
                System.Runtime.InteropServices.Marshal.WriteByte(Data, Used * 4 + i, 0);
            for (int i = 0; i < Used; i++)
                System.Runtime.InteropServices.Marshal.WriteInt32(Data, i * 4, (int)Values[i]);
            *(long*)Reference = Data.ToInt64();
            *(long*)((byte*)Reference + 8) = Used;
            m_OwnedValues = Data;
        }

        /// <summary>
        /// The value block that Set allocated, if this wrapper still holds it.
        /// </summary>
        private System.IntPtr m_OwnedValues = System.IntPtr.Zero;

        private unsafe void ReleaseValues()
        {
            if (m_OwnedValues == System.IntPtr.Zero)
                return;
            if (Reference != null && *(long*)Reference == m_OwnedValues.ToInt64())
            {
                *(long*)Reference = 0;
                *(long*)((byte*)Reference + 8) = 0;
            }
            System.Runtime.InteropServices.Marshal.FreeHGlobal(m_OwnedValues);
            m_OwnedValues = System.IntPtr.Zero;
        }

        protected override unsafe void ReleaseUnmanaged()
        {
            ReleaseValues();
            base.ReleaseUnmanaged();
        }
    }
}
