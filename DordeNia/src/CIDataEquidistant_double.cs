/*
 * Exposes a native IDataEquidistant_double interface through the pointer in Reference. SetStart
 * and SetDelta store a double start and step, and the axis and scale enums are set and read the
 * same way. Each method boxes its arguments and passes CallNative the native name, a
 * parameter-type list from a _Signature helper, the executing MethodBase and the managed and
 * native return types. Getters then unbox the result to the declared type. Unlike the other
 * wrappers, these constructors have no try guard around the assignment.
 */
using System;
using System.Collections.Generic;
                                        
namespace DordeNia
{
	public unsafe partial class CIDataEquidistant_double : CWrapperHelper, IDataEquidistant_double
	{
		#region Members
		/// <summary>
		/// Raw pointer to the native interface. It is null after the parameterless constructor
		/// until SetIFReference assigns it.
		/// </summary>
		public CalteVik.IDataEquidistant_double* Reference;
		#endregion
		
		#region Construcion/Destruction

		/// <summary>
		/// The body is empty; Reference keeps the default null of a pointer field.
		/// </summary>
		public CIDataEquidistant_double() : base()
		{
		}
		public CIDataEquidistant_double(System.IntPtr Arg) : base()
		{
			// The pointer is taken without a check, so IntPtr.Zero gives a null Reference.
			Reference = (CalteVik.IDataEquidistant_double*)Arg.ToPointer();
		}
		public CIDataEquidistant_double(CalteVik.IDataEquidistant_double* Arg) : base()
		{
			// The cast is to the parameter's own type, so the pointer is stored unchanged.
			Reference = (CalteVik.IDataEquidistant_double*)Arg;
		}
		#endregion
		
		#region Methods
		public void 
		SetIFReference( CalteVik.IDataEquidistant_double* Arg)
		{ 
			// Overwrites the pointer and leaves the object it held before untouched.
			Reference = Arg;
		}
		#endregion
		
		#region Members Function calls
		/// <summary>
		/// Each signature method builds a new list on every call. The entries name the native
		/// parameter types in call order, and an empty list means the call takes none.
		/// </summary>
		List< String > SetStart0_Signature()
		{
			// A single double, used by SetStart; SetDelta1_Signature has the same shape.
			List< String > Signature = new List< String >();
			Signature.Add("double");
			return Signature;
		}
		List< String > SetDelta1_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("double");
			return Signature;
		}
		/// <summary>
		/// Empty, because GetStart takes no native parameters; GetDelta3_Signature is the same.
		/// </summary>
		List< String > GetStart2_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > GetDelta3_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > SetAxisType4_Signature()
		{
			List< String > Signature = new List< String >();
			// Fully scoped native enum name, paired with the managed AxisType that SetAxisType
			// boxes.
			Signature.Add("CalteVik::ICoreTypes::AxisType");
			return Signature;
		}
		List< String > GetAxisType5_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > SetScaleType6_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("CalteVik::ICoreTypes::ScaleType");
			return Signature;
		}
		List< String > GetScaleType7_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		#endregion

		public virtual unsafe void SetStart(double Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			// Arg1 is boxed as a double in the single slot, and the result is discarded.
			CallNative(Reference, "SetStart", SetStart0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetDelta(double Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetDelta", SetDelta1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe double GetStart()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetStart", GetStart2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			// Unboxing needs a boxed double: a null result throws NullReferenceException and a
			// float result throws InvalidCastException.
			return (double)__RetVal;
		}

		public virtual unsafe double GetDelta()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDelta", GetDelta3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe void SetAxisType(AxisType Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetAxisType", SetAxisType4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe AxisType GetAxisType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
			// The cast accepts a boxed AxisType or a boxed value of its underlying integer type.
			return (AxisType)__RetVal;
		}

		public virtual unsafe void SetScaleType(ScaleType Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetScaleType", SetScaleType6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe ScaleType GetScaleType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
			// Same unboxing rule as GetAxisType, applied to ScaleType.
			return (ScaleType)__RetVal;
		}
	}
}
