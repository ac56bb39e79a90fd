/*
 * Exposes a native two-dimensional array of unsigned char values through the CalteVik.cc pointer
 * kept in Reference. Each public method boxes its arguments into an object array in native
 * parameter order and gets a list of native parameter type names from a private signature helper.
 * It then passes the pointer, the native method name, that list, its own MethodInfo, and the
 * managed and native return types to the inherited CallNative. Afterwards any ref arguments are
 * copied back out of the array, and the boxed result is cast to the managed return type. Reference
 * is the only shared state; every call reads whatever pointer it holds at that moment.
 */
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

		/// <summary>
		/// Starts with a null Reference; SetIFReference can supply the pointer afterwards.
		/// </summary>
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

		/// <summary>
		/// Stores the caller's pointer as is, so the caller and this wrapper then refer to the same
		/// native object.
		/// </summary>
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
			// Every wrapper method reads Reference at call time, so calls made after this go to
			// the new object.
			this.Reference = Arg;
		}

		#region Access Methods

		/// <summary>
		/// Each *_Signature method lists the native parameter type names of one wrapped call, in
		/// call order; the numeric suffix keeps overloads of the same name distinct.
		/// </summary>
		private List<string> SetEvaluationType0_Signature() {
			// Each helper builds a fresh list on every call, so changing a returned list does not
			// affect later calls.
			List<string> args = new List<string>();
			// The qualified native enum name for the single ParameterEvaluation argument of
			// SetEvaluationType.
			args.Add("CalteVik::IMeasData::ParameterEvaluation");
			return args;
		}

		/// <summary>
		/// Five entries, one per SetIndexCount argument: three unsigned ints and then two bools.
		/// </summary>
		private List<string> SetIndexCount1_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned int");
			args.Add("unsigned int");
			args.Add("unsigned int");
			args.Add("bool");
			args.Add("bool");
			return args;
		}

		/// <summary>
		/// GetIndexCount takes its three values by ref, but the list records only their base type,
		/// unsigned int.
		/// </summary>
		private List<string> GetIndexCount2_Signature() {
			List<string> args = new List<string>();
			args.Add("unsigned int");
			args.Add("unsigned int");
			args.Add("unsigned int");
			return args;
		}

		/// <summary>
		/// One count followed by two flags, in the same order as the arguments of
		/// SetReservedDataCount.
		/// </summary>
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

		/// <summary>
		/// The capacity comes first and the flag second, matching the argument order of
		/// SetRingbufferCapacity.
		/// </summary>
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

		/// <summary>
		/// Names the native enum type that the managed AxisType argument is paired with.
		/// </summary>
		private List<string> SetAxisType11_Signature() {
			List<string> args = new List<string>();
			args.Add("CalteVik::ICoreTypes::AxisType");
			return args;
		}

		private List<string> GetAxisType12_Signature() {
			List<string> args = new List<string>();
			return args;
		}

		/// <summary>
		/// Names the native enum type that the managed ScaleType argument is paired with.
		/// </summary>
		private List<string> SetScaleType13_Signature() {
			List<string> args = new List<string>();
			args.Add("CalteVik::ICoreTypes::ScaleType");
			return args;
		}

		private List<string> GetScaleType14_Signature() {
			List<string> args = new List<string>();
			return args;
		}

		/// <summary>
		/// SetNotANumberValue takes an unsigned char, the same type as the array's elements.
		/// </summary>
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

		/// <summary>
		/// In the byte[] overload, the buffer is described as a native unsigned char pointer,
		/// followed by five unsigned ints for the offsets, counts and pad byte count.
		/// </summary>
		private System.Collections.Generic.List<string> Set2DimValues17_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Arguments are boxed in declaration order so that __Args[i] lines up with signature entry
		/// i; for example, uYOffset sits at index 3 and pairs with the third of the five unsigned
		/// int entries.
		/// </summary>
		public virtual unsafe bool Set2DimValues(ref byte[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
		{
			object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
			// The native name "Set2DimValues" is shared by both overloads; the signature list and
			// this overload's MethodInfo are what tell them apart.
			object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Reads the buffer back from slot 0, so if the call left a different array there, the
			// caller's variable now refers to it; the cast throws InvalidCastException if the slot
			// holds anything but a byte[] or null.
			Values = (byte[])__Args[0];
			// Unboxing a null result into bool throws NullReferenceException, so the call has to
			// yield a boxed bool.
			return (bool)__RetVal;
		}

		/// <summary>
		/// The same six positions as the byte[] form, except that the buffer entry is
		/// CalteVik::List for the List&lt;byte&gt; overload.
		/// </summary>
		private System.Collections.Generic.List<string> Set2DimValues18_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			return Signature;
		}

		public virtual unsafe bool Set2DimValues(ref List<byte> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
		{
			object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
			object __RetVal = CallNative(Reference, "Set2DimValues", Set2DimValues18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Copies slot 0 back so that the caller's List<byte> variable reflects whatever the
			// call left there.
			Values = (List<byte>)__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount19_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Same argument layout as Set2DimValues; only the native method name passed to CallNative
		/// differs.
		/// </summary>
		public virtual unsafe bool Set2DimValuesAndAdjustCount(ref byte[] Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
		{
			object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
			object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (byte[])__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> Set2DimValuesAndAdjustCount20_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The List&lt;byte&gt; form of the call above, paired with the CalteVik::List signature.
		/// </summary>
		public virtual unsafe bool Set2DimValuesAndAdjustCount(ref List<byte> Values, UInt32 uXOffset, UInt32 uXCount, UInt32 uYOffset, UInt32 uYCount, UInt32 uPadByteCount)
		{
			object[] __Args = new object[] { Values, uXOffset, uXCount, uYOffset, uYCount, uPadByteCount };
			object __RetVal = CallNative(Reference, "Set2DimValuesAndAdjustCount", Set2DimValuesAndAdjustCount20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<byte>)__Args[0];
			return (bool)__RetVal;
		}

		/// <summary>
		/// Nine entries: the buffer, seven unsigned ints, and a trailing unsigned char for
		/// fillValue.
		/// </summary>
		private System.Collections.Generic.List<string> Overwrite2DimValues21_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned char");
			return Signature;
		}

		/// <summary>
		/// Slots run Values 0, uSrcCountX 1, uSrcOffsetX 2, uSrcOffsetY 3, uDestOffsetX 4,
		/// uDestOffsetY 5, uCountToCopyX 6, uCountToCopyY 7, fillValue 8. All but the first and
		/// last are unsigned int, so reordering them here would silently pair values with the wrong
		/// native parameters.
		/// </summary>
		public virtual unsafe bool Overwrite2DimValues(ref byte[] Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, byte fillValue)
		{
			object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
			object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// The buffer is the only by-ref value; the eight scalar slots are not read back after
			// the call.
			Values = (byte[])__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> Overwrite2DimValues22_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("unsigned char");
			return Signature;
		}

		/// <summary>
		/// The List&lt;byte&gt; counterpart, using the same nine-slot order as the byte[] overload.
		/// </summary>
		public virtual unsafe bool Overwrite2DimValues(ref List<byte> Values, UInt32 uSrcCountX, UInt32 uSrcOffsetX, UInt32 uSrcOffsetY, UInt32 uDestOffsetX, UInt32 uDestOffsetY, UInt32 uCountToCopyX, UInt32 uCountToCopyY, byte fillValue)
		{
			object[] __Args = new object[] { Values, uSrcCountX, uSrcOffsetX, uSrcOffsetY, uDestOffsetX, uDestOffsetY, uCountToCopyX, uCountToCopyY, fillValue };
			object __RetVal = CallNative(Reference, "Overwrite2DimValues", Overwrite2DimValues22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<byte>)__Args[0];
			return (bool)__RetVal;
		}

		/// <summary>
		/// Three entries: the buffer and two unsigned int offsets, with no separate count entry.
		/// </summary>
		private System.Collections.Generic.List<string> SetRowValues23_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Only the buffer and two offsets are sent; no row length travels as its own argument.
		/// </summary>
		public virtual unsafe bool SetRowValues(ref byte[] Values, UInt32 uXOffset, UInt32 uYOffset)
		{
			object[] __Args = new object[] { Values, uXOffset, uYOffset };
			object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (byte[])__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetRowValues24_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The List&lt;byte&gt; form, whose signature names CalteVik::List for slot 0.
		/// </summary>
		public virtual unsafe bool SetRowValues(ref List<byte> Values, UInt32 uXOffset, UInt32 uYOffset)
		{
			object[] __Args = new object[] { Values, uXOffset, uYOffset };
			object __RetVal = CallNative(Reference, "SetRowValues", SetRowValues24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<byte>)__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendRowValues25_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// uRowCount is the only size sent along with the buffer, at slot 1.
		/// </summary>
		public virtual unsafe bool AppendRowValues(ref byte[] Values, UInt32 uRowCount)
		{
			object[] __Args = new object[] { Values, uRowCount };
			object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (byte[])__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendRowValues26_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The List&lt;byte&gt; form of AppendRowValues; the buffer is copied back from slot 0 in
		/// the same way.
		/// </summary>
		public virtual unsafe bool AppendRowValues(ref List<byte> Values, UInt32 uRowCount)
		{
			object[] __Args = new object[] { Values, uRowCount };
			object __RetVal = CallNative(Reference, "AppendRowValues", AppendRowValues26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<byte>)__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> PrependRowValues27_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Mirrors AppendRowValues in argument layout and copy-back; only the native method name
		/// differs.
		/// </summary>
		public virtual unsafe bool PrependRowValues(ref byte[] Values, UInt32 uRowCount)
		{
			object[] __Args = new object[] { Values, uRowCount };
			object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (byte[])__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> PrependRowValues28_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The List&lt;byte&gt; counterpart of PrependRowValues.
		/// </summary>
		public virtual unsafe bool PrependRowValues(ref List<byte> Values, UInt32 uRowCount)
		{
			object[] __Args = new object[] { Values, uRowCount };
			object __RetVal = CallNative(Reference, "PrependRowValues", PrependRowValues28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<byte>)__Args[0];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetDataStartYIndex29_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Passing typeof(void) and "void" declares that there is no result; the value CallNative
		/// returns is discarded.
		/// </summary>
		public virtual unsafe void SetDataStartYIndex(UInt32 uStartYIndex)
		{
			object[] __Args = new object[] { uStartYIndex };
			CallNative(Reference, "SetDataStartYIndex", SetDataStartYIndex29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		private System.Collections.Generic.List<string> GetDataStartYIndex30_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			return Signature;
		}

		/// <summary>
		/// An empty __Args matches the empty signature list; the result is unboxed to UInt32, which
		/// requires a boxed UInt32 exactly.
		/// </summary>
		public virtual unsafe UInt32 GetDataStartYIndex()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDataStartYIndex", GetDataStartYIndex30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			return (UInt32)__RetVal;
		}

		/// <summary>
		/// Uses signature helper 0 from the access region, which holds the single
		/// ParameterEvaluation entry.
		/// </summary>
		public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Five boxed values map one-to-one onto the five SetIndexCount1 entries; the bool result
		/// is unboxed afterwards.
		/// </summary>
		public virtual unsafe bool SetIndexCount(UInt32 Arg1, UInt32 Arg2, UInt32 Arg3, bool Arg4, bool Arg5)
		{
			object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5 };
			object __RetVal = CallNative(Reference, "SetIndexCount", SetIndexCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void GetIndexCount(ref UInt32 Arg1, ref UInt32 Arg2, ref UInt32 Arg3)
		{
			// Boxing copies the three input values into __Args, so any output can reach only the
			// array slots, not the caller's variables.
			object[] __Args = new object[] { Arg1, Arg2, Arg3 };
			CallNative(Reference, "GetIndexCount", GetIndexCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Copies each slot back into its ref parameter; for example, if the call leaves {4u,
			// 3u, 1u}, then Arg1 is 4, Arg2 is 3 and Arg3 is 1. Without this line the ref
			// parameters would keep their input values.
			Arg1 = (UInt32)__Args[0]; Arg2 = (UInt32)__Args[1]; Arg3 = (UInt32)__Args[2];
		}

		/// <summary>
		/// Arg1 pairs with the unsigned int entry and Arg2 and Arg3 with the two bool entries.
		/// </summary>
		public virtual unsafe bool SetReservedDataCount(UInt32 Arg1, bool Arg2, bool Arg3)
		{
			object[] __Args = new object[] { Arg1, Arg2, Arg3 };
			object __RetVal = CallNative(Reference, "SetReservedDataCount", SetReservedDataCount3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe UInt32 GetReservedDataCount()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetReservedDataCount", GetReservedDataCount4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			return (UInt32)__RetVal;
		}

		/// <summary>
		/// The single bool goes to slot 0, matching the one bool entry in SetRingbufferMode5.
		/// </summary>
		public virtual unsafe void SetRingbufferMode(bool Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetRingbufferMode", SetRingbufferMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The bool result must come back boxed as a bool for the cast to succeed.
		/// </summary>
		public virtual unsafe bool GetRingbufferMode()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetRingbufferMode", GetRingbufferMode6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// The capacity and the flag are sent in slots 0 and 1; no result is read.
		/// </summary>
		public virtual unsafe void SetRingbufferCapacity(UInt32 Arg1, bool Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe UInt32 GetRingbufferCapacity()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			return (UInt32)__RetVal;
		}

		/// <summary>
		/// Arg1 is the byte value and Arg2 the unsigned int count, in that order as the signature
		/// requires.
		/// </summary>
		public virtual unsafe bool AppendNewRows(byte Arg1, UInt32 Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			object __RetVal = CallNative(Reference, "AppendNewRows", AppendNewRows9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// The two index slots come first and the byte value last; putting the byte first would
		/// mismatch the signature order.
		/// </summary>
		public virtual unsafe bool SetValue(UInt32 Arg1, UInt32 Arg2, byte Arg3)
		{
			object[] __Args = new object[] { Arg1, Arg2, Arg3 };
			object __RetVal = CallNative(Reference, "SetValue", SetValue10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetAxisType(AxisType Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetAxisType", SetAxisType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Pairs the managed AxisType with the native name "CalteVik::ICoreTypes::AxisType"; the
		/// result is unboxed to the enum.
		/// </summary>
		public virtual unsafe AxisType GetAxisType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
			return (AxisType)__RetVal;
		}

		public virtual unsafe void SetScaleType(ScaleType Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetScaleType", SetScaleType13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Same pattern as GetAxisType, for ScaleType and its native enum name.
		/// </summary>
		public virtual unsafe ScaleType GetScaleType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
			return (ScaleType)__RetVal;
		}

		/// <summary>
		/// The byte is boxed as is, matching the unsigned char entry in signature 15.
		/// </summary>
		public virtual unsafe void SetNotANumberValue(byte Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetNotANumberValue", SetNotANumberValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe byte GetNotANumberValue()
		{
			object[] __Args = new object[] { };
			// unsigned char maps to byte; the unboxing cast needs a boxed byte (or an enum with
			// byte as its underlying type), and a boxed int would throw InvalidCastException.
			object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(byte), "unsigned char", __Args);
			return (byte)__RetVal;
		}
	} // endClass CIData2DimArray_unsigned_char
} // endNameSpace
