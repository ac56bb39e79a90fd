using System;
using System.Collections.Generic;
                                        
namespace DordeNia
{
	public unsafe partial class CIDataTripleArray_float : CWrapperHelper, IDataTripleArray_float
	{
		#region Members
		/// <summary>
		/// Null after the parameterless constructor. Only a constructor argument or SetIFReference
		/// sets it.
		/// </summary>
		public CalteVik.IDataTripleArray_float* Reference;
		#endregion
		
		#region Construcion/Destruction

		public CIDataTripleArray_float() : base()
		{
		}
		public CIDataTripleArray_float(System.IntPtr Arg) : base()
		{
			// The pointer is taken without a check, so IntPtr.Zero gives a null Reference.
			Reference = (CalteVik.IDataTripleArray_float*)Arg.ToPointer();
		}
		public CIDataTripleArray_float(CalteVik.IDataTripleArray_float* Arg) : base()
		{
			Reference = (CalteVik.IDataTripleArray_float*)Arg;
		}
		#endregion
		
		#region Methods
		public void 
		SetIFReference( CalteVik.IDataTripleArray_float* Arg)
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
		List< String > SetTriple7_Signature()
		{
			List< String > Signature = new List< String >();
			// The unsigned index comes before the three floats. The floats share one type, so only
			// their position tells them apart.
			Signature.Add("unsigned int");
			Signature.Add("float");
			Signature.Add("float");
			Signature.Add("float");
			return Signature;
		}
		List< String > SetAxisType8_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("int");
			Signature.Add("CalteVik::ICoreTypes::AxisType");
			return Signature;
		}
		List< String > GetAxisType9_Signature()
		{
			List< String > Signature = new List< String >();
			// The getter takes the same leading int that SetAxisType8 takes, so a caller must
			// supply it to read the value back.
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
		/// The NaN value uses the element type of this array, which is float here and double in the
		/// tuple array.
		/// </summary>
		List< String > SetNotANumberValue12_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("float");
			return Signature;
		}
		List< String > GetNotANumberValue13_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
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
