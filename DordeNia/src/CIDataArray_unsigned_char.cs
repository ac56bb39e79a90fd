/*
 * Four wrapper classes bind a raw native pointer in the public Reference field and forward each
 * public operation through the inherited CallNative. Each call passes the operation name, a fresh
 * parameter-type list from a numbered _Signature method, the MethodInfo of the calling wrapper
 * method, the managed and native return types, and the boxed arguments in an object array. Results
 * come back by casting the returned object, or by reading array slots back into ref parameters. A
 * pointer must be bound, through a constructor or SetIFReference, before any operation is called,
 * and the wrapper methods themselves never check it. The classes share no state with one another
 * beyond what they inherit from CWrapperHelper.
 */
namespace DordeNia
{
	/// <summary>
	/// Wraps a native array whose elements are unsigned char, exposed here as byte. Every public
	/// operation boxes its arguments, names its parameter types through a matching _Signature
	/// method and converts the returned object back to a managed type.
	/// </summary>
	public class CIDataArray_unsigned_char : CWrapperHelper, DordeNia.IDataArray_unsigned_char
	{
		/// <summary>
		/// This is a raw native pointer. The wrapper only stores it, so the native object must
		/// outlive this instance, and nothing here frees it.
		/// </summary>
		public unsafe CalteVik.br* Reference;
		
		/// <summary>
		/// Of the three constructors, this one leaves the wrapper unbound; the other two bind the
		/// address they receive, which leaves the same Reference state as calling SetIFReference
		/// with that address.
		/// </summary>
		public unsafe CIDataArray_unsigned_char()
		{
			try
			{
				// Null marks a wrapper with no native object yet. SetIFReference must supply one
				// before any native call.
				this.Reference = null;
			}
			catch
			{
				// If construction fails, the base is disposed before the exception is rethrown, so
				// a half-built wrapper never holds resources.
				this.Dispose(true);
				// A bare throw rethrows the original exception with its stack trace intact, so the
				// caller sees the failure from the constructor body rather than a new exception.
				throw;
			}
		}

		/// <summary>
		/// ToPointer only reinterprets the address as a br pointer; nothing here checks that it
		/// really points to such an object.
		/// </summary>
		public unsafe CIDataArray_unsigned_char(System.IntPtr Arg)
		{
			try
			{
				// IntPtr.Zero becomes a null Reference here, the same state the parameterless
				// constructor leaves, so callers must handle null either way.
				this.Reference = (CalteVik.br*)Arg.ToPointer();
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Stores an already typed pointer directly, for callers that hold CalteVik.br* and need no
		/// IntPtr conversion.
		/// </summary>
		public unsafe CIDataArray_unsigned_char(CalteVik.br* Arg)
		{
			try
			{
				this.Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// This replaces the pointer without releasing the old one. Whoever owns the previous
		/// native object must release it.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.br* Arg)
		{
			// Every wrapper method reads this field when it builds its CallNative call, so all
			// calls made after this assignment go to the new address.
			this.Reference = Arg;
		}


		/// <summary>
		/// Each _Signature method lists the native parameter types of one operation, in call order.
		/// The numeric suffix is the operation's position in the class, starting at 0. Reordering
		/// or renaming entries breaks matching against the native side.
		/// </summary>
		private System.Collections.Generic.List<string> SetEvaluationType0_Signature()
		{
			// A new list is built on every call, so anything CallNative does to the list it
			// receives cannot affect later calls.
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			// The string is passed through unchanged, so its exact spelling, including the '::'
			// qualifiers, is what CallNative receives.
			uext_paramlist.Add("CalteVik::IMeasData::ParameterEvaluation");
			return uext_paramlist;
		}

		/// <summary>
		/// This takes two parameters: the new count first, then a bool flag. Their order must stay
		/// as listed.
		/// </summary>
		private System.Collections.Generic.List<string> SetCount1_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		/// <summary>
		/// An empty list means the native operation takes no parameters, not that its signature is
		/// unknown.
		/// </summary>
		private System.Collections.Generic.List<string> GetCount2_Signature()
		{
			// Return types never appear in these lists; each call gives its return type
			// separately, as a managed Type and a native type name.
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// One bool entry, matching the single bool that SetRingbufferMode boxes into its argument
		/// array.
		/// </summary>
		private System.Collections.Generic.List<string> SetRingbufferMode3_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		/// <summary>
		/// Empty because GetRingbufferMode passes no arguments; its bool result is described only
		/// by the return-type values in its call.
		/// </summary>
		private System.Collections.Generic.List<string> GetRingbufferMode4_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// One unsigned int for the capacity; C# uint covers the same 0 to 4294967295 range.
		/// </summary>
		private System.Collections.Generic.List<string> SetRingbufferCapacity5_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetRingbufferCapacity6_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The element type here is unsigned char, so values passed through this wrapper must fit
		/// in 0 to 255.
		/// </summary>
		private System.Collections.Generic.List<string> SetValue7_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			// The index comes first and the value second, the same order in which SetValue boxes
			// Arg1 and Arg2.
			uext_paramlist.Add("unsigned int");
			uext_paramlist.Add("unsigned char");
			return uext_paramlist;
		}

		/// <summary>
		/// The byte array has a single axis setting with no index parameter, unlike the tuple array
		/// below.
		/// </summary>
		private System.Collections.Generic.List<string> SetAxisType8_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::ICoreTypes::AxisType");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetAxisType9_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// One entry naming the native scale enum; it must describe the same type as the managed
		/// ScaleType that SetScaleType boxes.
		/// </summary>
		private System.Collections.Generic.List<string> SetScaleType10_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::ICoreTypes::ScaleType");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetScaleType11_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The no-data marker has the element type, unsigned char, so it takes one of the 256 byte
		/// values.
		/// </summary>
		private System.Collections.Generic.List<string> SetNotANumberValue12_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned char");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetNotANumberValue13_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// One unsigned int for the start index, the same type that GetDataStartIndex returns.
		/// </summary>
		private System.Collections.Generic.List<string> SetDataStartIndex14_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetDataStartIndex15_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// Both SetValues overloads pass the same name string, so apart from the MethodInfo this
		/// list, with 'unsigned char*' first, is what tells the raw-array form apart from the list
		/// form.
		/// </summary>
		private System.Collections.Generic.List<string> SetValues16_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			// No element count follows the pointer; only the offset is listed.
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Forwards the array and the offset. Because Values is ref, whatever object is in slot 0
		/// after the call replaces the caller's reference, which stays the same array unless slot 0
		/// was replaced.
		/// </summary>
		public virtual unsafe void SetValues(ref byte[] Values, uint uOffset)
		{
			// The array reference itself goes into the object array, not a copy, so any element
			// writes made through slot 0 show up in the caller's array.
			object[] __Args = new object[] { Values, uOffset };
			// The void result is described both as typeof(void) and as the native text 'void', and
			// the object CallNative returns is ignored.
			CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The cast throws InvalidCastException if slot 0 now holds something other than a
			// byte[]. A null slot simply yields a null array.
			Values = (byte[])__Args[0];
		}

		/// <summary>
		/// 'CalteVik::List' names the native list type paired with List&lt;byte&gt;; the float
		/// wrapper uses a std::vector name for its list overload instead.
		/// </summary>
		private System.Collections.Generic.List<string> SetValues17_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// This list overload differs from the array overload only in its signature list, so any
		/// further overload needs its own numbered signature method, here the next free number
		/// being 22.
		/// </summary>
		public virtual unsafe void SetValues(ref System.Collections.Generic.List<byte> Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Reassigning Values lets the call hand back a different list instance. If the same
			// instance comes back, the caller's reference does not change.
			Values = (System.Collections.Generic.List<byte>)__Args[0];
		}

		/// <summary>
		/// This uses the same two parameter types as SetValues16; only the operation name string in
		/// the call tells the two operations apart.
		/// </summary>
		private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The boxing and the read-back are the same as in SetValues(ref byte[], uint); only the
		/// native operation named "SetValuesAndAdjustCount" differs.
		/// </summary>
		public virtual unsafe void SetValuesAndAdjustCount(ref byte[] Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (byte[])__Args[0];
		}

		private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// List form of SetValuesAndAdjustCount. It pairs with SetValuesAndAdjustCount19_Signature,
		/// whose first entry is 'CalteVik::List'.
		/// </summary>
		public virtual unsafe void SetValuesAndAdjustCount(ref System.Collections.Generic.List<byte> Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (System.Collections.Generic.List<byte>)__Args[0];
		}

		/// <summary>
		/// Unlike SetValues there is no offset entry, only the data pointer.
		/// </summary>
		private System.Collections.Generic.List<string> AppendValues20_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("unsigned char*");
			return Signature;
		}

		/// <summary>
		/// Only the array is boxed. An empty array is passed as it is, and a null array puts null
		/// in slot 0.
		/// </summary>
		public virtual unsafe void AppendValues(ref byte[] Values)
		{
			object[] __Args = new object[] { Values };
			CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (byte[])__Args[0];
		}

		private System.Collections.Generic.List<string> AppendValues21_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::List");
			return Signature;
		}

		/// <summary>
		/// The list form of AppendValues reads slot 0 back as a List&lt;byte&gt;, so a slot holding
		/// any other type makes the cast throw.
		/// </summary>
		public virtual unsafe void AppendValues(ref System.Collections.Generic.List<byte> Values)
		{
			object[] __Args = new object[] { Values };
			CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (System.Collections.Generic.List<byte>)__Args[0];
		}

		/// <summary>
		/// Boxes the managed ParameterEvaluation value, while its native type name comes from
		/// SetEvaluationType0_Signature; the two must describe the same enum.
		/// </summary>
		public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The arguments are boxed in declaration order, count then flag, and line up entry by
		/// entry with SetCount1_Signature.
		/// </summary>
		public virtual unsafe void SetCount(uint Arg1, bool Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// An empty argument array pairs with the empty GetCount2 list.
		/// </summary>
		public virtual unsafe uint GetCount()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			// This unboxes, so the returned object must be a boxed uint. A boxed int or long
			// throws InvalidCastException, and a null result throws NullReferenceException.
			return (uint)__RetVal;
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
			// A null result throws NullReferenceException here rather than reading as false,
			// because the bool is unboxed.
			return (bool)__RetVal;
		}

		public virtual unsafe void SetRingbufferCapacity(uint Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Returns the capacity through the same uint unboxing as GetCount.
		/// </summary>
		public virtual unsafe uint GetRingbufferCapacity()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			return (uint)__RetVal;
		}

		/// <summary>
		/// For example, SetValue(4, 200) boxes uint 4 and byte 200 into slots 0 and 1, which line
		/// up with 'unsigned int' and 'unsigned char'.
		/// </summary>
		public virtual unsafe void SetValue(uint Arg1, byte Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetValue", SetValue7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetAxisType(AxisType Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetAxisType", SetAxisType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe AxisType GetAxisType()
		{
			object[] __Args = new object[] { };
			// Unboxing to an enum accepts a boxed AxisType or a boxed value of its underlying
			// integral type; any other boxed type throws.
			object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
			return (AxisType)__RetVal;
		}

		public virtual unsafe void SetScaleType(ScaleType Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetScaleType", SetScaleType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Same enum unboxing rule as GetAxisType, applied to ScaleType.
		/// </summary>
		public virtual unsafe ScaleType GetScaleType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
			return (ScaleType)__RetVal;
		}

		/// <summary>
		/// The byte parameter type already limits the marker to 0 to 255, so the value is boxed
		/// without any range check.
		/// </summary>
		public virtual unsafe void SetNotANumberValue(byte Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe byte GetNotANumberValue()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(byte), "unsigned char", __Args);
			// Unboxing to byte throws InvalidCastException if the returned object is a boxed int
			// or any type other than byte.
			return (byte)__RetVal;
		}

		public virtual unsafe void SetDataStartIndex(uint Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Returns the start index through the same uint unboxing as GetCount.
		/// </summary>
		public virtual unsafe uint GetDataStartIndex()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			return (uint)__RetVal;
		}
	}

	/// <summary>
	/// This wraps a native array of float pairs. It mirrors the byte array wrapper except for the
	/// tuple setter and the axis-indexed axis and scale operations.
	/// </summary>
	public class CIDataTupleArray_float : CWrapperHelper, DordeNia.IDataTupleArray_float
	{
		/// <summary>
		/// This holds the same kind of non-owning raw pointer as the byte array wrapper. The
		/// pointee must stay alive while this is used.
		/// </summary>
		public unsafe CalteVik.bs* Reference;
		
		/// <summary>
		/// Starts unbound with a null Reference; SetIFReference has to bind a pointer before any
		/// operation is called.
		/// </summary>
		public unsafe CIDataTupleArray_float()
		{
			try
			{
				this.Reference = null;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// ToPointer reinterprets the IntPtr as a bs pointer without any type check.
		/// </summary>
		public unsafe CIDataTupleArray_float(System.IntPtr Arg)
		{
			try
			{
				// IntPtr.Zero yields a null Reference.
				this.Reference = (CalteVik.bs*)Arg.ToPointer();
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Stores the typed pointer directly, with no conversion.
		/// </summary>
		public unsafe CIDataTupleArray_float(CalteVik.bs* Arg)
		{
			try
			{
				this.Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// This overwrites the stored pointer without releasing the previous object.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.bs* Arg)
		{
			// All later wrapper calls read this field, so they go to the new object.
			this.Reference = Arg;
		}


		/// <summary>
		/// The numbered signature methods keep the same 0 to 21 order as in the byte array wrapper,
		/// with SetTuple7 in the slot that SetValue7 holds there.
		/// </summary>
		private System.Collections.Generic.List<string> SetEvaluationType0_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::IMeasData::ParameterEvaluation");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetCount1_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetCount2_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetRingbufferMode3_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetRingbufferMode4_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetRingbufferCapacity5_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetRingbufferCapacity6_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// This takes an index followed by two floats, one call per element pair. For example,
		/// index 3 with 1.5 and 2.0 sets the fourth pair.
		/// </summary>
		private System.Collections.Generic.List<string> SetTuple7_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			uext_paramlist.Add("float");
			uext_paramlist.Add("float");
			return uext_paramlist;
		}

		/// <summary>
		/// The leading int selects which axis of the tuple is addressed, before the axis type. The
		/// byte array form has no such selector.
		/// </summary>
		private System.Collections.Generic.List<string> SetAxisType8_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			uext_paramlist.Add("CalteVik::ICoreTypes::AxisType");
			return uext_paramlist;
		}

		/// <summary>
		/// The getter needs the same int selector so it can return the type for one axis.
		/// </summary>
		private System.Collections.Generic.List<string> GetAxisType9_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			return uext_paramlist;
		}

		/// <summary>
		/// This takes the same int selector first, then the scale type.
		/// </summary>
		private System.Collections.Generic.List<string> SetScaleType10_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			uext_paramlist.Add("CalteVik::ICoreTypes::ScaleType");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetScaleType11_Signature()
		{
			// The getter takes only the int selector, matching GetScaleType(int), which boxes just
			// Arg1.
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			return uext_paramlist;
		}

		/// <summary>
		/// The no-data marker is a float here, matching the element type.
		/// </summary>
		private System.Collections.Generic.List<string> SetNotANumberValue12_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("float");
			return uext_paramlist;
		}

		/// <summary>
		/// Empty list; the float result is described in GetNotANumberValue's call as typeof(float)
		/// and 'float'.
		/// </summary>
		private System.Collections.Generic.List<string> GetNotANumberValue13_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> SetDataStartIndex14_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("unsigned int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetDataStartIndex15_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// 'float*' marks the array overload, which pairs with the float[] parameter of SetValues
		/// below.
		/// </summary>
		private System.Collections.Generic.List<string> SetValues16_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("float*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Boxes the float array and the offset, then reads slot 0 back into Values, the same way
		/// as the byte wrapper.
		/// </summary>
		public virtual unsafe void SetValues(ref float[] Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValues", SetValues16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The cast back throws if slot 0 holds a different array type, such as double[].
			Values = (float[])__Args[0];
		}

		private System.Collections.Generic.List<string> SetValues17_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			// The list overload names std::vector<float> with its allocator written out. This text
			// is passed unchanged, so its spacing and template arguments are part of what
			// CallNative receives.
			Signature.Add("std::vector<float,std::allocator<float> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Overload taking List&lt;float&gt;; SetValues17_Signature distinguishes it from the array
		/// form.
		/// </summary>
		public virtual unsafe void SetValues(ref System.Collections.Generic.List<float> Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValues", SetValues17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (System.Collections.Generic.List<float>)__Args[0];
		}

		private System.Collections.Generic.List<string> SetValuesAndAdjustCount18_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("float*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The float[] form of SetValuesAndAdjustCount. Its signature matches SetValues16 entry for
		/// entry, so only the name string separates the two.
		/// </summary>
		public virtual unsafe void SetValuesAndAdjustCount(ref float[] Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (float[])__Args[0];
		}

		private System.Collections.Generic.List<string> SetValuesAndAdjustCount19_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("std::vector<float,std::allocator<float> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The list form reads slot 0 back as List&lt;float&gt; after the call.
		/// </summary>
		public virtual unsafe void SetValuesAndAdjustCount(ref System.Collections.Generic.List<float> Values, uint uOffset)
		{
			object[] __Args = new object[] { Values, uOffset };
			CallNative(Reference, "SetValuesAndAdjustCount", SetValuesAndAdjustCount19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (System.Collections.Generic.List<float>)__Args[0];
		}

		private System.Collections.Generic.List<string> AppendValues20_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("float*");
			return Signature;
		}

		/// <summary>
		/// Appends from a float array. No offset is boxed, matching the single 'float*' entry.
		/// </summary>
		public virtual unsafe void AppendValues(ref float[] Values)
		{
			object[] __Args = new object[] { Values };
			CallNative(Reference, "AppendValues", AppendValues20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (float[])__Args[0];
		}

		private System.Collections.Generic.List<string> AppendValues21_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("std::vector<float,std::allocator<float> >");
			return Signature;
		}

		/// <summary>
		/// Appends from a List&lt;float&gt;, with the std::vector signature.
		/// </summary>
		public virtual unsafe void AppendValues(ref System.Collections.Generic.List<float> Values)
		{
			object[] __Args = new object[] { Values };
			CallNative(Reference, "AppendValues", AppendValues21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Values = (System.Collections.Generic.List<float>)__Args[0];
		}

		public virtual unsafe void SetEvaluationType(ParameterEvaluation Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetEvaluationType", SetEvaluationType0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The count and flag are boxed in the order SetCount1_Signature lists them.
		/// </summary>
		public virtual unsafe void SetCount(uint Arg1, bool Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe uint GetCount()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			// The returned object has to be a boxed uint; a null result throws
			// NullReferenceException when it is unboxed.
			return (uint)__RetVal;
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
			// Unboxed as bool, so a result of any other boxed type throws.
			return (bool)__RetVal;
		}

		public virtual unsafe void SetRingbufferCapacity(uint Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetRingbufferCapacity", SetRingbufferCapacity5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe uint GetRingbufferCapacity()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetRingbufferCapacity", GetRingbufferCapacity6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			return (uint)__RetVal;
		}

		/// <summary>
		/// Boxes uint, float, float in the order SetTuple7_Signature lists. For example,
		/// SetTuple(0, 1f, 2f) fills slots 0 to 2 with 0u, 1f and 2f.
		/// </summary>
		public virtual unsafe void SetTuple(uint Arg1, float Arg2, float Arg3)
		{
			object[] __Args = new object[] { Arg1, Arg2, Arg3 };
			CallNative(Reference, "SetTuple", SetTuple7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// For example, SetAxisType(1, t) boxes int 1 and then t, so the selector meets the 'int'
		/// entry first.
		/// </summary>
		public virtual unsafe void SetAxisType(int Arg1, AxisType Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetAxisType", SetAxisType8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Unlike the byte wrapper, this getter passes the selector in its argument array, so
		/// GetAxisType9_Signature has one entry.
		/// </summary>
		public virtual unsafe AxisType GetAxisType(int Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
			return (AxisType)__RetVal;
		}

		/// <summary>
		/// Selector first, scale type second, following SetScaleType10_Signature.
		/// </summary>
		public virtual unsafe void SetScaleType(int Arg1, ScaleType Arg2)
		{
			object[] __Args = new object[] { Arg1, Arg2 };
			CallNative(Reference, "SetScaleType", SetScaleType10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe ScaleType GetScaleType(int Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
			return (ScaleType)__RetVal;
		}

		/// <summary>
		/// Boxes a float marker, matching the single 'float' entry.
		/// </summary>
		public virtual unsafe void SetNotANumberValue(float Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetNotANumberValue", SetNotANumberValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe float GetNotANumberValue()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetNotANumberValue", GetNotANumberValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
			// Unboxing to float throws InvalidCastException if the result is a boxed double or any
			// other type.
			return (float)__RetVal;
		}

		public virtual unsafe void SetDataStartIndex(uint Arg1)
		{
			object[] __Args = new object[] { Arg1 };
			CallNative(Reference, "SetDataStartIndex", SetDataStartIndex14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Returns the start index through the same uint unboxing as GetCount.
		/// </summary>
		public virtual unsafe uint GetDataStartIndex()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDataStartIndex", GetDataStartIndex15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			return (uint)__RetVal;
		}
	}

	/// <summary>
	/// This wraps a native interactive range marker with fill, line, border, cross, indent and
	/// hit-id settings.
	/// </summary>
	public class CIHotSpotRange : CWrapperHelper, DordeNia.IHotSpotRange
	{
		/// <summary>
		/// This is a non-owning native pointer. The referenced range marker must outlive this
		/// wrapper.
		/// </summary>
		public unsafe CalteVik.IHotSpotRange* Reference;
		
		/// <summary>
		/// Starts unbound; SetIFReference supplies the range marker later.
		/// </summary>
		public unsafe CIHotSpotRange()
		{
			try
			{
				this.Reference = null;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIHotSpotRange(System.IntPtr Arg)
		{
			try
			{
				// IntPtr.Zero yields a null Reference, the same as the default constructor.
				this.Reference = (CalteVik.IHotSpotRange*)Arg.ToPointer();
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Binds the typed pointer directly, without conversion.
		/// </summary>
		public unsafe CIHotSpotRange(CalteVik.IHotSpotRange* Arg)
		{
			try
			{
				this.Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// The previous pointer is dropped without being released.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IHotSpotRange* Arg)
		{
			// All later calls use the new address.
			this.Reference = Arg;
		}


		/// <summary>
		/// The first two operations take no parameters. They are listed so that the numbering of
		/// the later operations stays aligned.
		/// </summary>
		private System.Collections.Generic.List<string> BaseObject0_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// ContextGroup takes no parameters, so its list is empty.
		/// </summary>
		private System.Collections.Generic.List<string> ContextGroup1_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The style is passed as a native char* string. The caller must keep the buffer valid for
		/// the duration of the call.
		/// </summary>
		private System.Collections.Generic.List<string> SetFillStyle2_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("char*");
			return uext_paramlist;
		}

		/// <summary>
		/// Empty because GetFillStyle takes no arguments; its string result is described as 'char*'
		/// in the call.
		/// </summary>
		private System.Collections.Generic.List<string> GetFillStyle3_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The line style goes through the same single 'char*' entry as the fill style.
		/// </summary>
		private System.Collections.Generic.List<string> SetLineStyle4_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("char*");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetLineStyle5_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The border factor is a double, unlike the quantity-typed indents further down.
		/// </summary>
		private System.Collections.Generic.List<string> SetBorderFactor6_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("double");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetBorderFactor7_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// One bool, the flag boxed by SetDrawCross.
		/// </summary>
		private System.Collections.Generic.List<string> SetDrawCross8_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("bool");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetDrawCross9_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The notch factor is a double, like the border factor.
		/// </summary>
		private System.Collections.Generic.List<string> SetCrossNotchFactor10_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("double");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetCrossNotchFactor11_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// There are four indents, each a CQuantity. Setter and getter both list four, so their
		/// order must match on both sides.
		/// </summary>
		private System.Collections.Generic.List<string> SetIndents12_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			return uext_paramlist;
		}

		/// <summary>
		/// The getter lists four CQuantity parameters as well, meaning the values come back through
		/// parameters in the same order as the setter takes them.
		/// </summary>
		private System.Collections.Generic.List<string> GetIndents13_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			uext_paramlist.Add("CalteVik::CQuantity");
			return uext_paramlist;
		}

		/// <summary>
		/// The move direction comes first and selects which direction the outside behaviour applies
		/// to.
		/// </summary>
		private System.Collections.Generic.List<string> SetOutsideBehaviour14_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::ICoreTypes::MoveDirection");
			uext_paramlist.Add("CalteVik::IHotSpotObject::HotSpotOutsideBehaviour");
			return uext_paramlist;
		}

		/// <summary>
		/// The getter takes only the direction and returns the behaviour for it.
		/// </summary>
		private System.Collections.Generic.List<string> GetOutsideBehaviour15_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::ICoreTypes::MoveDirection");
			return uext_paramlist;
		}

		/// <summary>
		/// The hit id is a plain int. This wrapper assigns it no meaning beyond passing it through.
		/// </summary>
		private System.Collections.Generic.List<string> SetHitId16_Signature()
		{
			// The getter's list below is empty, and its int result is named in GetHitId's call.
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetHitId17_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The native return type is passed as the full CSmartPtr template text, and the managed
		/// type passed with it is the type the result is cast to.
		/// </summary>
		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		/// <summary>
		/// Works like BaseObject, but names the CContextGroup smart pointer as its return type.
		/// </summary>
		public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
			return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
		}

		/// <summary>
		/// The managed string is boxed as it is, while the signature calls it 'char*'. The bool
		/// result is unboxed, so a null result throws NullReferenceException.
		/// </summary>
		public virtual unsafe bool SetFillStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetFillStyle", SetFillStyle2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// A null result casts to a null string without error, unlike the value-typed getters.
		/// </summary>
		public virtual unsafe string GetFillStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// Works like SetFillStyle, with its own 'char*' signature entry and its own name string.
		/// </summary>
		public virtual unsafe bool SetLineStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetLineStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// The double is boxed as it is and matches the single 'double' entry.
		/// </summary>
		public virtual unsafe void SetBorderFactor(double dFactor)
		{
			object[] __Args = new object[] { dFactor };
			CallNative(Reference, "SetBorderFactor", SetBorderFactor6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Unboxing requires a boxed double exactly; a boxed float throws InvalidCastException.
		/// </summary>
		public virtual unsafe double GetBorderFactor()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetBorderFactor", GetBorderFactor7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		/// <summary>
		/// The flag is boxed as a bool, matching SetDrawCross8_Signature.
		/// </summary>
		public virtual unsafe void SetDrawCross(bool bDrawCross)
		{
			object[] __Args = new object[] { bDrawCross };
			CallNative(Reference, "SetDrawCross", SetDrawCross8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetDrawCross()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDrawCross", GetDrawCross9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Boxes the notch factor as a double.
		/// </summary>
		public virtual unsafe void SetCrossNotchFactor(double dFactor)
		{
			object[] __Args = new object[] { dFactor };
			CallNative(Reference, "SetCrossNotchFactor", SetCrossNotchFactor10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe double GetCrossNotchFactor()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCrossNotchFactor", GetCrossNotchFactor11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		/// <summary>
		/// All four quantities go in by ref, and after the call each is read back from its slot, so
		/// the caller sees any value placed into the array.
		/// </summary>
		public virtual unsafe void SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
		{
			// The slot order, left, top, right and bottom in 0 to 3, must follow the four
			// CQuantity entries in the signature.
			object[] __Args = new object[] { left, top, right, bottom };
			CallNative(Reference, "SetIndents", SetIndents12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The assignments run one at a time. If the cast of slot 2 throws, left and top have
			// already been overwritten while right and bottom keep their old values.
			left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
		}

		/// <summary>
		/// Returns nothing directly; the indents are read back from slots 0 to 3 in the same order
		/// as SetIndents uses.
		/// </summary>
		public virtual unsafe void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
		{
			object[] __Args = new object[] { left, top, right, bottom };
			CallNative(Reference, "GetIndents", GetIndents13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Any value the caller passed in is boxed as the starting content of each slot, and
			// the caller receives whatever each slot holds afterwards.
			left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
		}

		/// <summary>
		/// Direction first and behaviour second, as SetOutsideBehaviour14_Signature lists them.
		/// </summary>
		public virtual unsafe void SetOutsideBehaviour(MoveDirection eDirection, HotSpotOutsideBehaviour eOutsideBehaviour)
		{
			object[] __Args = new object[] { eDirection, eOutsideBehaviour };
			CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Only the direction is boxed; the behaviour comes back as the result and is unboxed to
		/// the enum.
		/// </summary>
		public virtual unsafe HotSpotOutsideBehaviour GetOutsideBehaviour(MoveDirection eDirection)
		{
			object[] __Args = new object[] { eDirection };
			object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotOutsideBehaviour), "CalteVik::IHotSpotObject::HotSpotOutsideBehaviour", __Args);
			return (HotSpotOutsideBehaviour)__RetVal;
		}

		/// <summary>
		/// The hit id is boxed as an int.
		/// </summary>
		public virtual unsafe void SetHitId(int iHitId)
		{
			object[] __Args = new object[] { iHitId };
			CallNative(Reference, "SetHitId", SetHitId16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe int GetHitId()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetHitId", GetHitId17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			// A null result throws NullReferenceException when unboxed to int.
			return (int)__RetVal;
		}
	}

	/// <summary>
	/// This wraps a native interactive line marker with line, background, alignment and hit-id
	/// settings.
	/// </summary>
	public class CIHotSpotLine : CWrapperHelper, DordeNia.IHotSpotLine
	{
		/// <summary>
		/// This is a non-owning native pointer. Its lifetime is managed outside this class.
		/// </summary>
		public unsafe CalteVik.IHotSpotLine* Reference;
		
		/// <summary>
		/// Starts unbound; bind the line marker with SetIFReference before any call.
		/// </summary>
		public unsafe CIHotSpotLine()
		{
			try
			{
				this.Reference = null;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		public unsafe CIHotSpotLine(System.IntPtr Arg)
		{
			try
			{
				// IntPtr.Zero yields a null Reference.
				this.Reference = (CalteVik.IHotSpotLine*)Arg.ToPointer();
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Binds the typed pointer directly.
		/// </summary>
		public unsafe CIHotSpotLine(CalteVik.IHotSpotLine* Arg)
		{
			try
			{
				this.Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// The previous pointer is replaced without being released.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IHotSpotLine* Arg)
		{
			// All later calls go to the new address.
			this.Reference = Arg;
		}


		/// <summary>
		/// Operations 0 and 1 are numbered the same way as in the range marker wrapper, with both
		/// lists empty.
		/// </summary>
		private System.Collections.Generic.List<string> BaseObject0_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> ContextGroup1_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The line style is passed as a native char* string.
		/// </summary>
		private System.Collections.Generic.List<string> SetLineStyle2_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("char*");
			return uext_paramlist;
		}

		/// <summary>
		/// Empty; the line style comes back as 'char*' text, described in GetLineStyle's call.
		/// </summary>
		private System.Collections.Generic.List<string> GetLineStyle3_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The background extent is a single CQuantity, not the four-value form used for range
		/// indents.
		/// </summary>
		private System.Collections.Generic.List<string> SetBackgroundExtent4_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::CQuantity");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetBackgroundExtent5_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The background style is also a char* string, passed in the same way as the line style.
		/// </summary>
		private System.Collections.Generic.List<string> SetBackgroundStyle6_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("char*");
			return uext_paramlist;
		}

		/// <summary>
		/// Empty; the background style comes back as 'char*', like the line style.
		/// </summary>
		private System.Collections.Generic.List<string> GetBackgroundStyle7_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// The alignment is an enum type nested in the native line marker interface.
		/// </summary>
		private System.Collections.Generic.List<string> SetLineAlignment8_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("CalteVik::IHotSpotLine::HotSpotLineAlignment");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetLineAlignment9_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		/// <summary>
		/// One int for the hit id, as in the range marker wrapper, but with operation number 10.
		/// </summary>
		private System.Collections.Generic.List<string> SetHitId10_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			uext_paramlist.Add("int");
			return uext_paramlist;
		}

		private System.Collections.Generic.List<string> GetHitId11_Signature()
		{
			System.Collections.Generic.List<string> uext_paramlist = new System.Collections.Generic.List<string>();
			return uext_paramlist;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
			return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
		}

		/// <summary>
		/// The bool result is unboxed, so a null result throws.
		/// </summary>
		public virtual unsafe bool SetLineStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetLineStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// The single quantity goes in by ref and is read back from slot 0 after the call.
		/// </summary>
		public virtual unsafe void SetBackgroundExtent(ref CQuantity Extent)
		{
			object[] __Args = new object[] { Extent };
			CallNative(Reference, "SetBackgroundExtent", SetBackgroundExtent4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			Extent = (CQuantity)__Args[0];
		}

		/// <summary>
		/// Unlike the range marker's GetIndents, this getter returns its quantity as the call
		/// result and casts it to CQuantity, with no ref read-back.
		/// </summary>
		public virtual unsafe CQuantity GetBackgroundExtent()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetBackgroundExtent", GetBackgroundExtent5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
			return (CQuantity)__RetVal;
		}

		/// <summary>
		/// pStyleResourceId is boxed in the same way as pStyleId in SetLineStyle, and both use a
		/// 'char*' entry.
		/// </summary>
		public virtual unsafe bool SetBackgroundStyle(string pStyleResourceId)
		{
			object[] __Args = new object[] { pStyleResourceId };
			object __RetVal = CallNative(Reference, "SetBackgroundStyle", SetBackgroundStyle6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetBackgroundStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetBackgroundStyle", GetBackgroundStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// The alignment enum is boxed as it is; the signature gives its nested native name.
		/// </summary>
		public virtual unsafe void SetLineAlignment(HotSpotLineAlignment eAlignment)
		{
			object[] __Args = new object[] { eAlignment };
			CallNative(Reference, "SetLineAlignment", SetLineAlignment8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The enum unboxing accepts HotSpotLineAlignment or its underlying integral type.
		/// </summary>
		public virtual unsafe HotSpotLineAlignment GetLineAlignment()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLineAlignment", GetLineAlignment9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(HotSpotLineAlignment), "CalteVik::IHotSpotLine::HotSpotLineAlignment", __Args);
			return (HotSpotLineAlignment)__RetVal;
		}

		public virtual unsafe void SetHitId(int iHitId)
		{
			object[] __Args = new object[] { iHitId };
			CallNative(Reference, "SetHitId", SetHitId10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Same int unboxing as the range marker's GetHitId, with operation number 11.
		/// </summary>
		public virtual unsafe int GetHitId()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetHitId", GetHitId11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}
	}

}
