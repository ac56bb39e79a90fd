/*
 * Wraps a native point with double coordinates. Every constructor gets Reference from CopyObject
 * with the size 0x10, and the (x, y) constructor then runs the native constructor on it. Accessors
 * and setters pack their arguments into an object array. They then call CallNative with Reference,
 * the native member name, a _Signature list, the reflected current method, and the managed and
 * native return types. A failed constructor disposes the wrapper before the exception reaches the
 * caller.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	public class CPoint_double : CWrapperHelper
	{
		/// <summary>
		/// Obtained from CopyObject in each constructor. Every CallNative below runs against it.
		/// </summary>
		public unsafe CalteVik.bc* Reference;

		public unsafe CPoint_double(System.IntPtr Arg)
		{
			bool Flag = false;
			try
			{
				// Flag marks success, and the finally block disposes only when CopyObject threw.
				this.Reference = (CalteVik.bc*)this.CopyObject(Arg.ToPointer(), 0x10);
				Flag = true;
			}
			finally
			{
				if(!Flag)
				{
					Dispose(true);
				}
			}
		}

		/// <summary>
		/// Two "double" entries, matching the x and y that the two-argument constructor puts into
		/// __Args in that order.
		/// </summary>
		private List<string> CPoint_double0_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}

		private List<string> CPoint_double1_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> X2_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> Y3_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> Set4_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}

		private List<string> SetX5_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			return Signature;
		}

		private List<string> SetY6_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			return Signature;
		}

		private List<string> GetMagnitudeSquare7_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> Normalize8_Signature()
		{
			List<string> Signature = new List<string>();
			return Signature;
		}

		private List<string> ScalarProduct9_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CPoint<double>");
			return Signature;
		}

		private List<string> operator___equal10_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CPoint<double>");
			return Signature;
		}

		private List<string> operator___equal11_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CPoint<double>");
			return Signature;
		}

		private List<string> operator__mul__equal12_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("double");
			return Signature;
		}

		private List<string> operator__equal__equal13_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CPoint<double>");
			return Signature;
		}

		private List<string> operator__not__equal14_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CPoint<double>");
			return Signature;
		}

		private List<string> IsLeft15_Signature()
		{
			List<string> Signature = new List<string>();
			Signature.Add("CalteVik::CPoint<double>*");
			Signature.Add("CalteVik::CPoint<double>*");
			return Signature;
		}

		/// <summary>
		/// A zeroed native point.
		/// </summary>
		public unsafe CPoint_double()
		{
			// Uses catch and rethrow instead of a flag: same effect, disposal happens only on
			// failure.
			try
			{
				// Passes null as the source address, unlike the IntPtr constructor. No native
				// constructor runs afterwards.
				Reference = (CalteVik.bc*)CopyObject(null, 0x10);
			}
			catch
			{
				Dispose(true);
				// Rethrows the original exception with its stack trace after Dispose(true).
				throw;
			}
		}

		public unsafe CPoint_double(double x, double y)
		{
			try
			{
				Reference = (CalteVik.bc*)CopyObject(null, 0x10);
				object[] __Args = new object[] { x, y };
				// Runs the native "CPoint_double" member on the Reference just obtained. A throw
				// here also disposes the wrapper.
				CallNative(Reference, "CPoint_double", CPoint_double0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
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
			// CallNative returns object and the cast unboxes it. A null or non-double result
			// throws here instead of returning a value.
			object __RetVal = CallNative(Reference, "X", X2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe double Y()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "Y", Y3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe void Set(double x, double y)
		{
			object[] __Args = new object[] { x, y };
			// x then y, matching the two entries of Set4_Signature. The void result is not used.
			CallNative(Reference, "Set", Set4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetX(double x)
		{
			object[] __Args = new object[] { x };
			CallNative(Reference, "SetX", SetX5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetY(double y)
		{
			object[] __Args = new object[] { y };
			CallNative(Reference, "SetY", SetY6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}
	}
}
