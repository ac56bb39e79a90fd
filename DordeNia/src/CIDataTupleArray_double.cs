/*
 * Exposes a native container of double tuples, each set by index as two doubles, through managed
 * methods. Each method boxes its arguments and pairs them with a fresh list of C++ parameter type
 * names. It hands both to CallNative from CWrapperHelper, with Reference, the native method name,
 * the current MethodInfo and the expected return types. Apart from SetTuple taking the place of
 * SetTriple, the members and signatures match the triple wrappers in this namespace. Getters unbox
 * the result, and the ref overloads copy slot 0 of the argument array back to the caller.
 */
using System;
using System.Collections.Generic;
                                        
namespace DordeNia
{
	public unsafe partial class CIDataTupleArray_double : CWrapperHelper, IDataTupleArray_double
	{
		#region Members
		/// <summary>
		/// Null after the parameterless constructor. Only a constructor argument or SetIFReference
		/// sets it.
		/// </summary>
		public CalteVik.IDataTupleArray_double* Reference;
		#endregion
		
		#region Construcion/Destruction

		/// <summary>
		/// Reference stays at its default null, so any call made before SetIFReference passes that
		/// null to CallNative.
		/// </summary>
		public CIDataTupleArray_double() : base()
		{
		}
		/// <summary>
		/// ToPointer gives the raw address and the cast to the native tuple interface is unchecked,
		/// so the caller must pass an address that really has that type.
		/// </summary>
		public CIDataTupleArray_double(System.IntPtr Arg) : base()
		{
			// The pointer is taken without a check, so IntPtr.Zero gives a null Reference.
			Reference = (CalteVik.IDataTupleArray_double*)Arg.ToPointer();
		}
		/// <summary>
		/// There is no try/catch here, so an exception during construction propagates directly to
		/// the caller.
		/// </summary>
		public CIDataTupleArray_double(CalteVik.IDataTupleArray_double* Arg) : base()
		{
			// The cast matches Arg's own type, so the address is stored as it is and the native
			// object is shared, not copied.
			Reference = (CalteVik.IDataTupleArray_double*)Arg;
		}
		#endregion
		
		#region Methods
		public void 
		SetIFReference( CalteVik.IDataTupleArray_double* Arg)
		{ 
			// Overwrites the pointer and leaves the object it held before untouched.
			Reference = Arg;
		}
		#endregion
		
		#region Members Function calls
		/// <summary>
		/// Each builder returns a fresh list per call, holding C++ type names in parameter order;
		/// here the one entry is the evaluation enum.
		/// </summary>
		List< String > SetEvaluationType0_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("CalteVik::IMeasData::ParameterEvaluation");
			return Signature;
		}
		/// <summary>
		/// The new count comes first and the bool flag second. The count is unsigned on the native
		/// side, so zero is its lowest value.
		/// </summary>
		List< String > SetCount1_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("unsigned int");
			Signature.Add("bool");
			return Signature;
		}
		/// <summary>
		/// The list is empty because the getter has no parameters, and GetCount sends an empty
		/// argument array to match.
		/// </summary>
		List< String > GetCount2_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > SetRingbufferMode3_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("bool");
			return Signature;
		}
		List< String > GetRingbufferMode4_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > SetRingbufferCapacity5_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("unsigned int");
			return Signature;
		}
		List< String > GetRingbufferCapacity6_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		/// <summary>
		/// The unsigned index comes before the two doubles. The doubles share a type, so swapping
		/// them would still match the native signature.
		/// </summary>
		List< String > SetTuple7_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("unsigned int");
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}
		/// <summary>
		/// The signed selector comes first, then the axis enum, in the same order in which
		/// SetAxisType boxes them.
		/// </summary>
		List< String > SetAxisType8_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("int");
			Signature.Add("CalteVik::ICoreTypes::AxisType");
			return Signature;
		}
		/// <summary>
		/// The getter takes the same leading int that SetAxisType8 takes, so a caller must supply
		/// it to read the value back.
		/// </summary>
		List< String > GetAxisType9_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("int");
			return Signature;
		}
		/// <summary>
		/// The scale pair mirrors the axis pair, with the selector first and the fully qualified
		/// scale enum second.
		/// </summary>
		List< String > SetScaleType10_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("int");
			Signature.Add("CalteVik::ICoreTypes::ScaleType");
			return Signature;
		}
		List< String > GetScaleType11_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("int");
			return Signature;
		}
		/// <summary>
		/// The NaN value is double here, following the element type, whereas the triple array uses
		/// float.
		/// </summary>
		List< String > SetNotANumberValue12_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("double");
			return Signature;
		}
		List< String > GetNotANumberValue13_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		/// <summary>
		/// The start index is unsigned on the native side, like the count and the ring-buffer
		/// capacity.
		/// </summary>
		List< String > SetDataStartIndex14_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("unsigned int");
			return Signature;
		}
		List< String > GetDataStartIndex15_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		#endregion

		/// <summary>
		/// The double pointer comes first, then the offset. The vector variant differs only in its
		/// first entry, which is what separates the two SetValues signatures.
		/// </summary>
		private System.Collections.Generic.List<string> SetValues16_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("double*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The slots follow the signature order, with Values in slot 0 and uOffset in slot 1. The
		/// array reference itself is stored, so element writes made through it reach the caller.
		/// </summary>
		public virtual unsafe void SetValues(ref double[] Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Slot 0 is copied back to the caller. A replacement array is handed over, null passes
			// through, and any other type makes the cast throw InvalidCastException.
			Values = (double[])__Args[0];
		}

		private System.Collections.Generic.List<string> SetValues17_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("std::vector<double,std::allocator<double> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// This overload sends the native name SetValues too, and it is distinguished only by its
		/// std::vector signature and its MethodInfo.
		/// </summary>
		public virtual unsafe void SetValues(ref List<double> Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (List<double>)__Args[0];
		}

		private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("double*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// This runs the same flow as the array SetValues under the native name
		/// SetValuesAndAdjustCount.
		/// </summary>
		public virtual unsafe void SetValuesAndAdjustCount(ref double[] Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (double[])__Args[0];
		}

		private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("std::vector<double,std::allocator<double> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		public virtual unsafe void SetValuesAndAdjustCount(ref List<double> Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (List<double>)__Args[0];
		}

		private System.Collections.Generic.List<string> AppendValues20_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("double*");
			return Signature;
		}

		/// <summary>
		/// Only the buffer is passed: one slot and one signature entry, with no offset.
		/// </summary>
		public virtual unsafe void AppendValues(ref double[] Values)
		{
			object[] __Args = new object[] { Values };
			CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (double[])__Args[0];
		}

		private System.Collections.Generic.List<string> AppendValues21_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}

		public virtual unsafe void AppendValues(ref List<double> Values)
		{
			object[] __Args = new object[] { Values };
			CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (List<double>)__Args[0];
		}

		public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// For example, SetCount(7, true) sends __Args {7u, true} against {"unsigned int", "bool"}.
		/// </summary>
		public virtual unsafe void SetCount(uint Arg1, bool Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe UInt32 GetCount()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			// A null result throws NullReferenceException here, and any boxed type other than
			// UInt32 throws InvalidCastException.
			return (UInt32)__RetVal;
		}

		public virtual unsafe void SetRingbufferMode(bool Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetRingbufferMode", SetRingbufferMode3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetRingbufferMode()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetRingbufferMode", GetRingbufferMode4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetRingbufferCapacity(UInt32 Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe UInt32 GetRingbufferCapacity()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			return (UInt32)__RetVal;
		}

		/// <summary>
		/// For example, SetTuple(1, 0.25, 0.75) boxes 1u and two doubles, giving three slots for
		/// the three entries of SetTuple7. The index is a UInt32, so a negative index cannot be
		/// passed.
		/// </summary>
		public virtual unsafe void SetTuple(UInt32 Arg1, double Arg2, double Arg3)
		{
			object[] __Args = new object[] { Arg1, Arg2, Arg3 };
			CallNative(Reference, "SetTuple", SetTuple7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetAxisType(int Arg1, AxisType Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetAxisType", SetAxisType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The int argument selects the entry, and whatever CallNative returns is unboxed as
		/// AxisType.
		/// </summary>
		public virtual unsafe AxisType GetAxisType(int Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
			return (AxisType)__RetVal;
		}

		public virtual unsafe void SetScaleType(int Arg1, ScaleType Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetScaleType", SetScaleType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// This works the same way as GetAxisType: the int selector is sent and the result is
		/// unboxed as ScaleType.
		/// </summary>
		public virtual unsafe ScaleType GetScaleType(int Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
			return (ScaleType)__RetVal;
		}

		public virtual unsafe void SetNotANumberValue(double Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The value must come back as a boxed double, since a boxed float would make this unboxing
		/// throw InvalidCastException.
		/// </summary>
		public virtual unsafe double GetNotANumberValue()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe void SetDataStartIndex(UInt32 Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// This getter uses the same empty signature and the same UInt32 unboxing as GetCount.
		/// </summary>
		public virtual unsafe UInt32 GetDataStartIndex()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			return (UInt32)__RetVal;
		}
	}
}
