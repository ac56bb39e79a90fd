using System;
using CalteVik;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native array of short value triples. The pointer type is CalteVik.bn rather than an
	/// interface named after the array, so the cast in the IntPtr constructor must target bn.
	/// </summary>
	public unsafe class CIDataTripleArray_short : DordeNia.CWrapperHelper, DordeNia.IDataTripleArray_short
	{
		public CalteVik.bn* Reference;

		public CIDataTripleArray_short()
			: base()
		{
			Reference = null;
		}

		/// <summary>
		/// Reinterprets the IntPtr with no type or null check.
		/// </summary>
		public CIDataTripleArray_short(IntPtr Arg)
			: base()
		{
			Reference = (CalteVik.bn*)(Arg.ToPointer());
		}

		public CIDataTripleArray_short(CalteVik.bn* Arg)
			: base()
		{
			Reference = Arg;
		}

		/// <summary>
		/// Replaces the pointer without releasing the previous one.
		/// </summary>
		public void SetIFReference(CalteVik.bn* Arg)
		{
			Reference = Arg;
		}

		private System.Collections.Generic.List<String> SetEvaluationType0_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("CalteVik::IMeasData::ParameterEvaluation");
			return retVal;
		}

		/// <summary>
		/// Unsigned count first, then a bool flag; the entry order must match the native parameter
		/// order.
		/// </summary>
		private System.Collections.Generic.List<String> SetCount1_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("unsigned int");
			retVal.Add("bool");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetCount2_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> SetRingbufferMode3_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("bool");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetRingbufferMode4_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> SetRingbufferCapacity5_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("unsigned int");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetRingbufferCapacity6_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		/// <summary>
		/// One unsigned index followed by three shorts, the three values of one triple. For example
		/// SetTriple(5, a, b, c) gives four listed parameters.
		/// </summary>
		private System.Collections.Generic.List<String> SetTriple7_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("unsigned int");
			retVal.Add("short");
			retVal.Add("short");
			retVal.Add("short");
			return retVal;
		}

		/// <summary>
		/// Setting an axis type takes an int selector, then the enum. The matching getter lists
		/// only the int.
		/// </summary>
		private System.Collections.Generic.List<String> SetAxisType8_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("int");
			retVal.Add("CalteVik::ICoreTypes::AxisType");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetAxisType9_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("int");
			return retVal;
		}

		/// <summary>
		/// Same layout as SetAxisType: int selector, then the scale type enum.
		/// </summary>
		private System.Collections.Generic.List<String> SetScaleType10_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("int");
			retVal.Add("CalteVik::ICoreTypes::ScaleType");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetScaleType11_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("int");
			return retVal;
		}

		/// <summary>
		/// The not-a-number marker is passed as a short, the same element type as the triple
		/// values.
		/// </summary>
		private System.Collections.Generic.List<String> SetNotANumberValue12_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("short");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetNotANumberValue13_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> SetDataStartIndex14_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("unsigned int");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetDataStartIndex15_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}
	}
}
