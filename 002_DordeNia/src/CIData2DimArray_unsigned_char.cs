namespace DordeNia {
	using System;
	using System.Windows.Forms;
	using System.Collections.Generic;
	using CalteVik;

	/// <summary>
	///     An Interface to a 2 dimensional Array that can contain an arbitrary number of
	///     Lines.
	/// </summary>
	public class CIData2DimArray_unsigned_char : CWrapperHelper, IData2DimArray_unsigned_char {
		/// Reference type: CalteVik.cc*
		public unsafe CalteVik.cc* Reference;

		public unsafe CIData2DimArray_unsigned_char() {
			// Stays false until every assignment has run, so the finally block disposes only when
			// construction throws part-way.
			bool disposing = false;
			try {
				this.Reference = null;
				disposing = true;
			} finally {
				if (!disposing) Dispose(true);
			}
		}

		/// <summary>
		/// Takes the native object's address from an IntPtr; the wrapper stores the pointer and
		/// does not allocate the native object itself.
		/// </summary>
		public unsafe CIData2DimArray_unsigned_char(IntPtr Arg) {
			bool disposing = false;
			try {
				// A zero IntPtr yields a null Reference, the same state as the parameterless
				// constructor.
				this.Reference = (CalteVik.cc*)Arg.ToPointer();
				disposing = true;
			} finally {
				if (!disposing) Dispose(true);
			}
		}

		public unsafe CIData2DimArray_unsigned_char(CalteVik.cc* Arg) {
			bool disposing = false;
			try {
				this.Reference = Arg;
				disposing = true;
			} finally {
				if (!disposing) Dispose(true);
			}
		}

		/// <summary>
		/// Replaces the native pointer without disposing or releasing the one held before.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.cc* Arg) {
			this.Reference = Arg;
		}

		#region Access Methods

		/// <summary>
		/// Each *_Signature method lists the native parameter type names of one wrapped call, in
		/// call order; the numeric suffix keeps overloads of the same name distinct.
		/// </summary>
		private List<string> SetEvaluationType0_Signature() {
			List<string> args = new List<string>();
			args.Add("CalteVik::IMeasData::ParameterEvaluation");
			return args;
		}

		private List<string> SetIndexCount1_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned int");
			args.Add("unsigned int");
			args.Add("unsigned int");
			args.Add("bool");
			args.Add("bool");
			return args;
		}

		private List<string> GetIndexCount2_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned int");
			args.Add("unsigned int");
			args.Add("unsigned int");
			return args;
		}

		private List<string> SetReservedDataCount3_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned int");
			args.Add("bool");
			args.Add("bool");
			return args;
		}

		/// <summary>
		/// An empty list marks a call with no parameters, as for every getter here.
		/// </summary>
		private List<string> GetReservedDataCount4_Signature() {
			List<string> args = new List<string>();
			return args;
		}

		private List<string> SetRingbufferMode5_Signature() {
			List<string> args = new List<string>();
			args.Add("bool");
			return args;
		}

		private List<string> GetRingbufferMode6_Signature() {
			List<string> args = new List<string>();
			return args;
		}

		private List<string> SetRingbufferCapacity7_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned int");
			args.Add("bool");
			return args;
		}

		private List<string> GetRingbufferCapacity8_Signature() {
			List<string> args = new List<string>();
			return args;
		}

		/// <summary>
		/// The element type comes before the count, matching the native call's parameter order.
		/// </summary>
		private List<string> AppendNewRows9_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned char");
			args.Add("unsigned int");
			return args;
		}

		/// <summary>
		/// Two unsigned int indices come before the byte value, so the value is the last parameter.
		/// </summary>
		private List<string> SetValue10_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned int");
			args.Add("unsigned int");
			args.Add("unsigned char");
			return args;
		}

		private List<string> SetAxisType11_Signature() {
			List<string> args = new List<string>();
			args.Add("CalteVik::ICoreTypes::AxisType");
			return args;
		}

		private List<string> GetAxisType12_Signature() {
			List<string> args = new List<string>();
			return args;
		}

		private List<string> SetScaleType13_Signature() {
			List<string> args = new List<string>();
			args.Add("CalteVik::ICoreTypes::ScaleType");
			return args;
		}

		private List<string> GetScaleType14_Signature() {
			List<string> args = new List<string>();
			return args;
		}

		private List<string> SetNotANumberValue15_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned char");
			return args;
		}

		private List<string> GetNotANumberValue16_Signature() {
			List<string> args = new List<string>();
			return args;
		}

		#endregion

	} // endClass CIData2DimArray_unsigned_char
} // endNameSpace
