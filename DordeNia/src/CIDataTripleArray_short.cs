/*
 * Wraps a native short-triple array behind a raw pointer and forwards every public call to the
 * inherited CallNative. Each public method boxes its arguments into an object array and gets the
 * native parameter-type list from its private _Signature helper. It then passes Reference, the
 * native method name, that list, its own reflection info and the managed and native return types
 * to CallNative. Non-void results are unboxed to the managed type, and ref overloads copy argument
 * slot 0 back to the caller. Reference is the only state these calls share, and each call reads it
 * at that moment, so it is set through a constructor or SetIFReference first.
 */
using System;
using CalteVik;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native array of short value triples. The pointer type is CalteVik.bn rather than an
	/// interface named after the array, so the cast in the IntPtr constructor must target bn.
	/// </summary>
	public unsafe class CIDataTripleArray_short : CWrapperHelper, DordeNia.IDataTripleArray_short
	{
		/// <summary>
		/// Shared by every wrapped call and read fresh each time, so reassigning it through
		/// SetIFReference sends all later calls to the new native object without building a new
		/// wrapper.
		/// </summary>
		public CalteVik.bn* Reference;

		/// <summary>
		/// Builds a wrapper with no native target yet.
		/// </summary>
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
			// Arg.ToPointer() on IntPtr.Zero gives a null pointer, so a zero handle ends up the
			// same as the default constructor.
			Reference = (CalteVik.bn*)(Arg.ToPointer());
		}

		public CIDataTripleArray_short(CalteVik.bn* Arg)
			: base()
		{
			// Stores the typed pointer exactly as given.
			Reference = Arg;
		}

		/// <summary>
		/// Replaces the pointer without releasing the previous one.
		/// </summary>
		public void SetIFReference(CalteVik.bn* Arg)
		{
			Reference = Arg;
		}

		/// <summary>
		/// Each _Signature helper builds a new list on every call, so nothing is shared between
		/// calls. The numeric suffix keeps overloads apart; for example, SetValues16 and
		/// SetValues17 both describe the native "SetValues".
		/// </summary>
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

		/// <summary>
		/// An empty list means GetCount takes no parameters; its return type goes to CallNative
		/// separately as "unsigned int".
		/// </summary>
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

		/// <summary>
		/// Describes the array overload of SetValues: a raw short pointer, then the unsigned
		/// offset.
		/// </summary>
		private System.Collections.Generic.List<string> SetValues16_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("short*");
			Signature.Add("unsigned int");
			return Signature;
		}

		public virtual unsafe void SetValues(ref short[] Values, uint uOffset)
		{
			// Values goes into slot 0 and uOffset into slot 1, the same order as the two signature
			// entries.
			object[] __Args = new object[] { Values, uOffset };
			// The native call returns nothing, so the result is ignored and typeof(void) with
			// "void" is passed.
			CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Slot 0 is read back after the call, so if CallNative stored a different array there,
			// the caller's variable now points to it; if the slot is unchanged, the caller keeps
			// its own array. A null slot casts to null without throwing.
			Values = (short[])__Args[0];
		}

		/// <summary>
		/// Only the first entry, CalteVik::CMemoryPointer&lt;short&gt; instead of short*, separates
		/// this List overload from the array overload of the same native name.
		/// </summary>
		private System.Collections.Generic.List<string> SetValues17_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::CMemoryPointer<short>");
			Signature.Add("unsigned int");
			return Signature;
		}

		public virtual unsafe void SetValues(ref System.Collections.Generic.List<short> Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The cast needs slot 0 to hold a List<short> or null; any other object there throws
			// InvalidCastException.
			Values = (System.Collections.Generic.List<short>)__Args[0];
		}

		/// <summary>
		/// Same entries as SetValues16; only the method name passed to CallNative differs between
		/// the two calls.
		/// </summary>
		private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("short*");
			Signature.Add("unsigned int");
			return Signature;
		}

		public virtual unsafe void SetValuesAndAdjustCount(ref short[] Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			// Uses the same slot layout and copy-back as SetValues, under a different native name.
			CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (short[])__Args[0];
		}

		private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::CMemoryPointer<short>");
			Signature.Add("unsigned int");
			return Signature;
		}

		public virtual unsafe void SetValuesAndAdjustCount(ref System.Collections.Generic.List<short> Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (System.Collections.Generic.List<short>)__Args[0];
		}

		/// <summary>
		/// AppendValues lists only the buffer, with no offset entry, so __Args holds one element.
		/// </summary>
		private System.Collections.Generic.List<string> AppendValues20_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("short*");
			return Signature;
		}

		public virtual unsafe void AppendValues(ref short[] Values)
		{
			object[] __Args = new object[] { Values };
			// A null Values array is still boxed into the slot and passed on; nothing here checks
			// it.
			CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (short[])__Args[0];
		}

		private System.Collections.Generic.List<string> AppendValues21_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::CMemoryPointer<short>");
			return Signature;
		}

		public virtual unsafe void AppendValues(ref System.Collections.Generic.List<short> Values)
		{
			object[] __Args = new object[] { Values };
			CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (System.Collections.Generic.List<short>)__Args[0];
		}

		public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			// The enum is boxed as ParameterEvaluation, and the signature names the native type
			// CalteVik::IMeasData::ParameterEvaluation.
			CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetCount(uint Arg1, bool Arg2)
		{
			// Arg1 (uint) comes before Arg2 (bool), matching the entry order in
			// SetCount1_Signature.
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe UInt32 GetCount()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			// Unboxing needs the result to be a boxed UInt32 exactly. A boxed int or long throws
			// InvalidCastException, and null throws NullReferenceException.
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
			// The same unboxing rule applies here: only a boxed bool is accepted.
			return (bool)__RetVal;
		}

		public virtual unsafe void SetRingbufferCapacity(UInt32 Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			// The capacity is boxed as a UInt32, which lines up with the "unsigned int" entry.
			CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe UInt32 GetRingbufferCapacity()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			// The result is unboxed with the same rule as GetCount.
			return (UInt32)__RetVal;
		}

		public virtual unsafe void SetTriple(UInt32 Arg1, short Arg2, short Arg3, short Arg4)
		{
			// For example, SetTriple(5, 1, 2, 3) packs a boxed 5u and three boxed shorts, giving
			// four slots for the four signature entries.
			object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4 };
			CallNative(Reference, "SetTriple", SetTriple7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetAxisType(int Arg1, AxisType Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			// The int selector goes first and the AxisType value second. GetAxisType takes the
			// same selector, so a value set here is read back with the same int.
			CallNative(Reference, "SetAxisType", SetAxisType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe AxisType GetAxisType(int Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			// The native return type text is passed alongside typeof(AxisType) so CallNative
			// receives both names of the result type.
			object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
			return (AxisType)__RetVal;
		}

		public virtual unsafe void SetScaleType(int Arg1, ScaleType Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			// Packs the same selector-then-enum layout as SetAxisType.
			CallNative(Reference, "SetScaleType", SetScaleType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe ScaleType GetScaleType(int Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			// The result must be a boxed ScaleType for the unboxing cast to succeed.
			object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
			return (ScaleType)__RetVal;
		}

		public virtual unsafe void SetNotANumberValue(short Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			// The marker is boxed as a short, the same element type as the triple values.
			CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe short GetNotANumberValue()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(short), "short", __Args);
			// The result must be a boxed short exactly; a boxed int would throw even if its value
			// fits.
			return (short)__RetVal;
		}

		public virtual unsafe void SetDataStartIndex(UInt32 Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			// The start index is boxed as a UInt32, matching the single "unsigned int" entry in
			// SetDataStartIndex14_Signature.
			CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe UInt32 GetDataStartIndex()
		{
			object[] __Args = new object[] { };
			// GetDataStartIndex takes no arguments, so __Args and its signature list are both
			// empty.
			object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			return (UInt32)__RetVal;
		}
	}
}
