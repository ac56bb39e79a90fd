using System;
using System.Reflection;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wrapper for C++ definition 'CalteVik::CMemoryPointer<char>'
	/// </summary>
	public class CMemoryPointer_char: CWrapperHelper
	{
		/// <summary>
		/// Damit der Zuweiser arbeiten kann
		/// </summary>
		unsafe public CalteVik.ba* Reference;
		unsafe public CMemoryPointer_char(System.IntPtr Arg)
		{
			bool success = false;
			try
			{
				// Copies 16 bytes of the native object so this wrapper owns its own copy rather
				// than the caller's memory.
				this.Reference = (CalteVik.ba*)CopyObject((void*)Arg, 16);
				success = true;
			}
			finally
			{
				// Releases whatever the base class holds if the copy throws, since a failed
				// constructor never returns an object to dispose.
				if (!success)
				{
					base.Dispose(true);
				}
			}
		}
		private unsafe List<string> CMemoryPointer_char0_Signature()
		{
			List<string> requiredInterfaceList = new List<string>();
			requiredInterfaceList.Add("CalteVik::CMemoryPointer<char>");
			return requiredInterfaceList;
		}
		/// <summary>
		/// Describes the native constructor taking a character pointer and an unsigned int.
		/// </summary>
		private unsafe List<string> CMemoryPointer_char1_Signature()
		{
			List<string> requiredInterfaceList = new List<string>();
			requiredInterfaceList.Add("char*");
			requiredInterfaceList.Add("unsigned int");
			return requiredInterfaceList;
		}
		private unsafe List<string> CMemoryPointer_char2_Signature()
		{
			List<string> requiredInterfaceList = new List<string>();
			return requiredInterfaceList;
		}
		public virtual unsafe string Values()
		{
			List<object> convargs = new List<object>();
			List<string> signature = new List<string>();
			convargs = new List<object>();
			List<object> cargso = new List<object>();
			System.IntPtr return_ptr;
			cargso = ConvertArgs(convargs, MethodBase.GetCurrentMethod(), signature);
			// The native object's first 8 bytes are read as the character pointer, so this assumes
			// a 64-bit layout where that field comes first.
			return_ptr = new System.IntPtr(*(long*)Reference);
			string rv = (string)ConvertReturn(typeof(System.String), "char*", return_ptr);
			ReConvertArgs(convargs, cargso, MethodBase.GetCurrentMethod(), signature);
			// Frees conversion memory only after the return value has been turned into a managed
			// string.
			FreeMemory();
			return rv;
		}
		private List<string> Values3_Signature()
		{
			List<string> requiredInterfaceList = new List<string>();
			return requiredInterfaceList;
		}
		private List<string> Count4_Signature()
		{
			List<string> requiredInterfaceList = new List<string>();
			return requiredInterfaceList;
		}
		private List<string> Set5_Signature()
		{
			List<string> requiredInterfaceList = new List<string>();
			requiredInterfaceList.Add("char*");
			requiredInterfaceList.Add("unsigned int");
			return requiredInterfaceList;
		}

		/// <summary>
		/// An empty memory pointer: no values, count 0.
		/// </summary>
		public unsafe CMemoryPointer_char()
		{
			try
			{
				Reference = (CalteVik.ba*)CopyObject(null, 16);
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
		public unsafe CMemoryPointer_char(string Values, uint Count) : this()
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
		public virtual unsafe void Set(string Values, uint Count)
		{
			ReleaseValues();
			int Available = Values == null ? 0 : Values.Length;
			int Used = (int)System.Math.Min((long)Count, (long)Available);
			// One zero element more than the values, so the char data also reads as a C string.
			System.IntPtr Data = System.Runtime.InteropServices.Marshal.AllocHGlobal((Used + 1) * 1);
			for (int i = 0; i < 1; i++)
				System.Runtime.InteropServices.Marshal.WriteByte(Data, Used * 1 + i, 0);
			for (int i = 0; i < Used; i++)
				System.Runtime.InteropServices.Marshal.WriteByte(Data, i, (byte)Values[i]);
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
