using System;
using System.Windows;
using System.Windows.Controls;
using System.Reflection;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
    // Instantiation of CMemoryPointer<unsigned char> as CMemoryPointerUnsignedCharacter
    public class CMemoryPointer_unsigned_char : CWrapperHelper
    {
        /// <summary>
        /// Points to a private 16-byte copy of the native CMemoryPointer&lt;unsigned char&gt;
        /// object, made in the constructor below, not to the caller's object.
        /// </summary>
        public unsafe CalteVik.bf* Reference;
        public unsafe CMemoryPointer_unsigned_char(IntPtr Arg)
            : base()
        {
            // Copies 16 bytes from the given address, so later changes to the source object are
            // not seen by this wrapper.
            Reference = (CalteVik.bf*)CopyObject(Arg.ToPointer(), 16);
        }

        #region 0, CMemoryPointer<unsigned char>
        /// <sourcecode file="codegen.cs" startstring="#region 0, CMemoryPointer<unsigned char>" endstring="#endregion" running="true"/>
        private List<string> CMemoryPointer_unsigned_char0_Signature()
        {
            // Copy constructor signature: takes another CMemoryPointer<unsigned char>.
            List<string> types = new List<string>();
            types.Add("CalteVik::CMemoryPointer<unsigned char>");
            return types;
        }
        #endregion
        #region 1, CMemoryPointer<unsigned char>
        /// <sourcecode file="codegen.cs" startstring="#region 1, CMemoryPointer<unsigned char>" endstring="#endregion" running="true"/>
        private List<string> CMemoryPointer_unsigned_char1_Signature()
        {
            // Constructor from a byte pointer and an unsigned int element count.
            List<string> types = new List<string>();
            types.Add("unsigned char*");
            types.Add("unsigned int");
            return types;
        }


        #endregion
        #region 2, ~CMemoryPointer<unsigned char>
        /// <sourcecode file="codegen.cs" startstring="#region 2, ~CMemoryPointer<unsigned char>" endstring="#endregion" running="true"/>
        private List<string> CMemoryPointer_unsigned_char2_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 3, Values
        /// <sourcecode file="codegen.cs" startstring="#region 3, Values" endstring="#endregion" running="true"/>
        public virtual unsafe byte Values()
        {
            // Values takes no arguments, so the argument list and the native type list both stay
            // empty.
            System.Collections.Generic.List<object> Retval_CS;
            System.Collections.Generic.List<string> Types_CPP = new List<string>();
            Retval_CS = new List<object>();

            byte ret;
            System.Collections.Generic.List<object> BackupArg
              = ConvertArgs(Retval_CS, MethodBase.GetCurrentMethod(), Types_CPP);
            // The first 8 bytes of the copied object are read as the address of the byte data,
            // which assumes a 64-bit pointer at offset 0.
            System.IntPtr ptr = new System.IntPtr(*(long*)(Reference));
            // Converts the native unsigned char* into a single managed byte.
            ret = (byte)ConvertReturn(typeof(byte), "unsigned char*", ptr);
            // Argument restoration has to follow the native read and must use the same empty lists
            // and method identity that ConvertArgs received.
            ReConvertArgs(Retval_CS, BackupArg, MethodBase.GetCurrentMethod(),
              Types_CPP);
            // Releases temporary conversion memory; it runs only after the return value has been
            // converted, so ret no longer depends on it.
            FreeMemory();
            return ret;
        }
        private List<string> Values3_Signature()
        {
            return new List<string>();
        }


        #endregion
        #region 4, Count
        /// <sourcecode file="codegen.cs" startstring="#region 4, Count" endstring="#endregion" running="true"/>
        private List<string> Count4_Signature()
        {
            return new List<string>();
        }
        #endregion
        #region 5, Set
        /// <sourcecode file="codegen.cs" startstring="#region 5, Set" endstring="#endregion" running="true"/>
        private List<string> Set5_Signature()
        {
            // Set takes a byte pointer and an unsigned int count, the same as the two-argument
            // constructor.
            List<string> types = new List<string>();
            types.Add("unsigned char*");
            types.Add("unsigned int");
            return types;
        }
        #endregion

        /// <summary>
        /// An empty memory pointer: no values, count 0.
        /// </summary>
        public unsafe CMemoryPointer_unsigned_char()
        {
            try
            {
                Reference = (CalteVik.bf*)CopyObject(null, 16);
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
        public unsafe CMemoryPointer_unsigned_char(byte[] Values, uint Count) : this()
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
        public virtual unsafe void Set(byte[] Values, uint Count)
        {
            ReleaseValues();
            int Available = Values == null ? 0 : Values.Length;
            int Used = (int)System.Math.Min((long)Count, (long)Available);
            // One zero element more than the values, so the char data also reads as a C string.
            System.IntPtr Data = System.Runtime.InteropServices.Marshal.AllocHGlobal((Used + 1) * 1);
            for (int i = 0; i < 1; i++)
                System.Runtime.InteropServices.Marshal.WriteByte(Data, Used * 1 + i, 0);
            for (int i = 0; i < Used; i++)
                System.Runtime.InteropServices.Marshal.WriteByte(Data, i, Values[i]);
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
    } // class CMemoryPointer_unsigned_char

    #region EndOfFileMarker
    // CMemoryPointerUnsignedCharacter
    #endregion
}
