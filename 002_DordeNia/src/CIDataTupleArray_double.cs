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

		public CIDataTupleArray_double() : base()
		{
		}
		public CIDataTupleArray_double(System.IntPtr Arg) : base()
		{
			// The pointer is taken without a check, so IntPtr.Zero gives a null Reference.
			Reference = (CalteVik.IDataTupleArray_double*)Arg.ToPointer();
		}
		public CIDataTupleArray_double(CalteVik.IDataTupleArray_double* Arg) : base()
		{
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
	}
}
