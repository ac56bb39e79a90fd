/*
 * Wraps a native 3D point of doubles and forwards reads and writes to it through CallNative,
 * naming the native member and passing its parameter types. Each public member is paired with a
 * private *_Signature method that lists those types in order. The constructors obtain Reference in
 * one of three ways: by handing Arg's pointer to CopyObject, from a block with no source, or from
 * a block that the native three-double constructor then fills. Every member call acts on
 * Reference, and Get reads through it directly rather than calling a native member.
 */
using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
	/// <summary>
	/// Managed wrapper over a 3D double point. Reference holds the pointer that CopyObject returns
	/// for the object at Arg.
	/// </summary>
	public class C3DPoint_double : CWrapperHelper
	{
		/// <summary>
		/// Set by each constructor from CopyObject with size 0x18. Every CallNative call below is
		/// given this pointer, and Get hands it to ConvertReturn.
		/// </summary>
		public unsafe CalteVik.bd* Reference;

		/// <summary>
		/// Reference holds whatever CopyObject returns for Arg's pointer, not Arg itself, so the
		/// object at Arg must be valid when this runs.
		/// </summary>
		public unsafe C3DPoint_double(System.IntPtr Arg)
		{
			bool Flag = false;
			try
			{
				// Flag turns true only once the copy succeeds, so Dispose(true) runs only when
				// CopyObject threw.
				this.Reference = (CalteVik.bd*)this.CopyObject(Arg.ToPointer(), 0x18);
				Flag = true;
			}
			finally
			{
				if(!Flag)
				{
					// The exception from CopyObject still leaves the constructor, because the
					// finally block does not catch it.
					Dispose(true);
				}
			}
		}

		/// <summary>
		/// Each *_Signature method builds a new list of native parameter type names in call order,
		/// and an empty list means no arguments. The numeric suffixes follow declaration order,
		/// which keeps overloads with the same name apart.
		/// </summary>
		private List<string> C3DPoint_double0_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::C3DPoint<double>");
			return Signature;
		}

		private List<string> C3DPoint_double1_Signature()
		{
			List<string> Signature = new List<string>();
			// This overload takes a single pointer to doubles rather than separate coordinates.
			Signature.Add("double*");
			return Signature;
		}

		/// <summary>
		/// Used by the three-double constructor, and the x, y, z order must match its __Args array.
		/// </summary>
		private List<string> C3DPoint_double2_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}

		/// <summary>
		/// The no-argument native constructor form.
		/// </summary>
		private List<string> C3DPoint_double3_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> X4_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> Y5_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> Z6_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		/// <summary>
		/// Used by Set. Its order is x, y, z, as in Set's __Args.
		/// </summary>
		private List<string> Set7_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}

		/// <summary>
		/// No native function is called here. Reference itself is handed to ConvertReturn as
		/// "double*", so the result is read through the wrapped pointer. ConvertArgs and
		/// ReConvertArgs still run on empty lists, so this call follows the same sequence as every
		/// other wrapper call.
		/// </summary>
		public virtual unsafe double Get()
		{
			List<object> Objects;
			List<string> Types = new List<string>();
			// The same Types list and the Objects result go to ReConvertArgs later, which pairs
			// the two calls.
			Objects = this.ConvertArgs(new List<object> {  }, MethodInfo.GetCurrentMethod(), Types);
			// The pointer passed on is the native block's own address, typed as double* for
			// ConvertReturn.
			IntPtr Intermediate = new IntPtr(Reference);
			double Result = (double)this.ConvertReturn(typeof(double), "double*", Intermediate);
			this.ReConvertArgs(new List<object> {  }, Objects, MethodInfo.GetCurrentMethod(), Types);
			// FreeMemory comes last, after the result is converted and the arguments are
			// reconverted.
			this.FreeMemory();
			return Result;
		}

		private List<string> Get8_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		/// <summary>
		/// SetX, SetY and SetZ each send a single double, so their signatures differ only by
		/// suffix.
		/// </summary>
		private List<string> SetX9_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			return Signature;
		}

		private List<string> SetY10_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			return Signature;
		}

		private List<string> SetZ11_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			return Signature;
		}

		private List<string> SetIndex12_Signature()
		{
			List<string> Signature = new List<string>();
			// The index comes first and the value second.
			Signature.Add("int");
			Signature.Add("double");
			return Signature;
		}

		private List<string> GetMagnitudeSquare13_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> Normalize14_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> IsNull15_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		/// <summary>
		/// The other point is passed by value, not by pointer.
		/// </summary>
		private List<string> cross16_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::C3DPoint<double>");
			return Signature;
		}

		private List<string> operator_17_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> operator___equal18_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::C3DPoint<double>");
			return Signature;
		}

		private List<string> operator___equal19_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::C3DPoint<double>");
			return Signature;
		}

		private List<string> operator__equal__equal20_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::C3DPoint<double>");
			return Signature;
		}

		private List<string> operator__not__equal21_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::C3DPoint<double>");
			return Signature;
		}

		private List<string> operator__lsqbracket__rsqbracket22_Signature()
		{
			List<string> Signature = new List<string>();
			// Takes the same int index type as SetIndex.
			Signature.Add("int");
			return Signature;
		}

		private List<string> operator__mul__equal23_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			return Signature;
		}

		/// <summary>
		/// A zeroed native point.
		/// </summary>
		public unsafe C3DPoint_double()
		{
			try
			{
				Reference = (CalteVik.bd*)CopyObject(null, 0x18);
			}
			catch
			{
				// Unlike the flag pattern in the IntPtr constructor, this catch disposes and then
				// rethrows with throw, so the original exception and its stack trace reach the
				// caller.
				Dispose(true);
				throw;
			}
		}

		public unsafe C3DPoint_double(double x, double y, double z)
		{
			try
			{
				// The block is obtained with a null source before the native constructor runs on
				// it. A failure in either step disposes and rethrows.
				Reference = (CalteVik.bd*)CopyObject(null, 0x18);
				object[] __Args = new object[] { x, y, z };
				// The name "C3DPoint_double" with signature 2 selects the three-double native
				// overload, which returns void.
				CallNative(Reference, "C3DPoint_double", C3DPoint_double2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			}
			catch
			{
				Dispose(true);
				throw;
			}
		}

		public virtual unsafe double X()
		{
			object[] __Args = new object[] { };
			// The boxed result is unboxed to double, so any other returned type throws at the
			// cast. Y and Z follow the same pattern.
			object __RetVal = CallNative(Reference, "X", X4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe double Y()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "Y", Y5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe double Z()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "Z", Z6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe void Set(double x, double y, double z)
		{
			object[] __Args = new object[] { x, y, z };
			// Writes all three coordinates in one native call, while SetX, SetY and SetZ below
			// each change one.
			CallNative(Reference, "Set", Set7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetX(double x)
		{
			object[] __Args = new object[] { x };
			CallNative(Reference, "SetX", SetX9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetY(double y)
		{
			object[] __Args = new object[] { y };
			CallNative(Reference, "SetY", SetY10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetZ(double z)
		{
			object[] __Args = new object[] { z };
			CallNative(Reference, "SetZ", SetZ11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}
	}
}
