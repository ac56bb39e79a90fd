/*
 * Exposes a native IFacData object to managed code by forwarding each public call to CallNative,
 * which is inherited from CWrapperHelper. Every public method packs its arguments into an object
 * array. It pairs the native function name with a list of native parameter type names from a
 * matching _Signature method, then unboxes the returned object as bool. Overloads that take ref
 * arrays or lists copy slot 1 of that array back into the caller's variable after the call. Each
 * call reads Reference at the moment it runs, so SetIFReference retargets every later call without
 * rebuilding the wrapper.
 */
using System;
using System.Collections.Generic;
using CalteVik;


namespace DordeNia
{
	/// <summary>
	/// Managed wrapper around a native IFacData pointer. It holds the pointer only: no constructor
	/// shown here allocates or releases native memory.
	/// </summary>
	public class CIFacData : CWrapperHelper, IFacData
	{
#region Attributes
		/// <summary>
		/// Raw native pointer. It may be null (the default constructor sets it to zero), so callers
		/// must check it before dereferencing.
		/// </summary>
		public unsafe CalteVik.IFacData* Reference;
#endregion
#region Constructor & Destructor
		/// <summary>
		/// Leaves the wrapper unbound, so a call made before SetIFReference passes a null pointer
		/// to CallNative.
		/// </summary>
		public unsafe CIFacData()
		{
			// bSuccess stays false only if the try block throws, so the finally block calls
			// Dispose(true) just for a half-built object.
			bool bSuccess = false;
			try
			{
				// Starts with a null pointer. A real one is attached later through SetIFReference.
				Reference = (CalteVik.IFacData*)0;
				bSuccess = true;
			}
			finally
			{
				if (!bSuccess)
				{
					Dispose(true);
				}
			}
		}

		/// <summary>
		/// Wraps an existing native address given as an IntPtr and copies only the address, so the
		/// wrapper and whatever produced the IntPtr point at the same native object.
		/// </summary>
		public unsafe CIFacData(System.IntPtr Arg)
		{
			bool bSuccess = false;
			try
			{
				// Takes the address held by the IntPtr as it is. IntPtr.Zero gives a null
				// Reference.
				Reference = (CalteVik.IFacData*)Arg.ToPointer();
				bSuccess = true;
			}
			finally
			{
				if (!bSuccess)
				{
					Dispose(true);
				}
			}
		}
		
		/// <summary>
		/// Stores the given pointer as is, with no null check. Two wrappers built from one pointer
		/// both forward their calls to the same native object.
		/// </summary>
		public unsafe CIFacData(CalteVik.IFacData* Arg)
		{
			bool bSuccess = false;
			try
			{
				Reference = Arg;
				bSuccess = true;
			}
			finally
			{
				if (!bSuccess)
				{
					Dispose(true);
				}
			}
		}

		/// <summary>
		/// Replaces the pointer without releasing the old one, so whoever owns the previous native
		/// object must free it.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IFacData* Arg)
		{
			Reference = Arg;
		}
#endregion
#region AppendValue
		/// <summary>
		/// Each _Signature method lists the native parameter types of one overload, in call order.
		/// The number in the name tells overloads of the same native function apart, so the order
		/// of the entries must match the native declaration.
		/// </summary>
		private List<String> AppendValue0_Signature()
		{
			// A new list is built on each call, so a caller that changes the returned list does
			// not affect later calls.
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("double");
			return lstSignature;
		}

		/// <summary>
		/// Used by the float overload of AppendValue. An int variable n in AppendValue(axis, n)
		/// reaches it, because int converts implicitly to float and double but not to short, and
		/// float is the better target.
		/// </summary>
		private List<String> AppendValue1_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("float");
			return lstSignature;
		}

		/// <summary>
		/// Used by the short overload. A constant such as AppendValue(axis, 1) lands here, because
		/// a constant that fits in short converts implicitly to short, and C# prefers short over
		/// float and double.
		/// </summary>
		private List<String> AppendValue2_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("short");
			return lstSignature;
		}

		/// <summary>
		/// The Set overloads take the same types as the matching Append overloads, with an
		/// "unsigned int" inserted after the axis. For example, SetValue3 is (FacDataAxis, unsigned
		/// int, double) and AppendValue0 is (FacDataAxis, double).
		/// </summary>
		private List<String> SetValue3_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("unsigned int");
			lstSignature.Add("double");
			return lstSignature;
		}

		private List<String> SetValue4_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("unsigned int");
			lstSignature.Add("float");
			return lstSignature;
		}

		/// <summary>
		/// Used by SetValue(FacDataAxis, uint, short) near the end of the class. The numbers do not
		/// follow the declaration order of those overloads: short uses 5, float uses 4 and double
		/// uses 3.
		/// </summary>
		private List<String> SetValue5_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("unsigned int");
			lstSignature.Add("short");
			return lstSignature;
		}

#endregion
#region AppendTuple
		/// <summary>
		/// Tuple overloads take two values of the same type, one per axis of a FacTupleDataAxes.
		/// </summary>
		private List<String> AppendTuple6_Signature()
		{
			// The first argument selects a pair of axes. The two doubles follow in the same order
			// as value0 and value1 in AppendTuple.
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("double");
			lstSignature.Add("double");
			return lstSignature;
		}

		private List<String> AppendTuple7_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("float");
			lstSignature.Add("float");
			return lstSignature;
		}

		private List<String> AppendTuple8_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("short");
			lstSignature.Add("short");
			return lstSignature;
		}

		/// <summary>
		/// Holds four entries. The uint index sits between the axes pair and the two values,
		/// matching the parameter order of SetTuple(eTupleDataAxes, uIndex, value0, value1).
		/// </summary>
		private List<String> SetTuple9_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("unsigned int");
			lstSignature.Add("double");
			lstSignature.Add("double");
			return lstSignature;
		}

		private List<String> SetTuple10_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("unsigned int");
			lstSignature.Add("float");
			lstSignature.Add("float");
			return lstSignature;
		}

		private List<String> SetTuple11_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("unsigned int");
			lstSignature.Add("short");
			lstSignature.Add("short");
			return lstSignature;
		}

#endregion
#region AppendStateValue
		/// <summary>
		/// State values only come in "unsigned int" and "short" forms. There is no floating-point
		/// overload.
		/// </summary>
		private List<String> AppendStateValue12_Signature()
		{
			// Reached by AppendStateValue(target, uint). A constant such as 40000, which does not
			// fit in short, picks this overload. The constant 5 picks the short overload (13)
			// instead, because C# prefers a signed target over an unsigned one when both
			// conversions exist.
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			lstSignature.Add("unsigned int");
			return lstSignature;
		}

		private List<String> AppendStateValue13_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			lstSignature.Add("short");
			return lstSignature;
		}

		/// <summary>
		/// Index and value are both unsigned int here, so only their position tells them apart. A
		/// call with the two uint arguments swapped still compiles and reaches this signature.
		/// </summary>
		private List<String> SetStateValue14_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			lstSignature.Add("unsigned int");
			lstSignature.Add("unsigned int");
			return lstSignature;
		}

		private List<String> SetStateValue15_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			lstSignature.Add("unsigned int");
			lstSignature.Add("short");
			return lstSignature;
		}

#endregion
	
	

		/// <summary>
		/// SetData has fourteen overloads that share the native name "SetData", and this list is
		/// what separates them. Signatures 16 and 17 both end in two doubles and differ only in
		/// their first type.
		/// </summary>
		private System.Collections.Generic.List<string> SetData16_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}

		/// <summary>
		/// Passes the axes pair with dX and dY. The result comes from unboxing whatever CallNative
		/// returns, so a null or non-bool return throws here instead of giving false.
		/// </summary>
		public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, double dX, double dY)
		{
			// The order of entries in __Args must match the signature list entry by entry: the
			// enum, then the two doubles.
			object[] __Args = new object[] { eTupleDataAxes, dX, dY };
			// GetCurrentMethod is evaluated inside this method, so it describes this overload and
			// not its caller. typeof(bool) and "bool" give the managed and native return types.
			object __RetVal = CallNative(Reference, "SetData", SetData16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData17_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}

		/// <summary>
		/// Has the same native name and arity as the tuple variant above, and differs only by
		/// FacDataAxis in the first slot. Passing a FacTupleDataAxes value instead selects
		/// signature 16.
		/// </summary>
		public virtual unsafe bool SetData(FacDataAxis eDataAxis, double dStart, double dDelta)
		{
			object[] __Args = new object[] { eDataAxis, dStart, dDelta };
			object __RetVal = CallNative(Reference, "SetData", SetData17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// An array maps to a raw native pointer type such as short*. The unsigned int that follows
		/// carries uOffset. The list has no entry for an element count.
		/// </summary>
		private System.Collections.Generic.List<string> SetData18_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("short*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Values is passed by ref, so after the call the caller's variable may refer to a
		/// different array object.
		/// </summary>
		public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, ref short[] Values, uint uOffset)
		{
			// Values goes in slot 1, the slot that is read back after the call.
			object[] __Args = new object[] { eTupleDataAxes, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Copies slot 1 back, so the ref parameter sees any replacement array that CallNative
			// stored there. If the slot is left as it was, the caller keeps its original
			// reference. An object of another type in that slot throws InvalidCastException.
			Values = (short[])__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// A short list maps to CMemoryPointer&lt;short&gt;, whereas the float and double lists
		/// (21, 23) map to std::vector. The list-to-native pairing therefore depends on the element
		/// type.
		/// </summary>
		private System.Collections.Generic.List<string> SetData19_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("CalteVik::CMemoryPointer<short>");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Casting slot 1 back to List&lt;short&gt; also accepts null, so a null left in that slot
		/// clears the caller's variable without an exception.
		/// </summary>
		public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, ref List<short> Values, uint uOffset)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<short>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData20_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("float*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The float array pattern is the same as for short: a float* in the signature, with slot 1
		/// read back after the call.
		/// </summary>
		public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, ref float[] Values, uint uOffset)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (float[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData21_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			// The type name includes the allocator argument and a space before the final '>'. Any
			// edit to the string changes what CallNative receives for this overload.
			Signature.Add("std::vector<float,std::allocator<float> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// A List&lt;float&gt; is passed in slot 1 and cast back to List&lt;float&gt; afterwards,
		/// following the same read-back rule as the array overloads.
		/// </summary>
		public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, ref List<float> Values, uint uOffset)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<float>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData22_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("double*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The double array variant uses signature 22 (double*). A float[] argument cannot reach
		/// it, because C# does not convert a float[] to a double[].
		/// </summary>
		public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, ref double[] Values, uint uOffset)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (double[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData23_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("std::vector<double,std::allocator<double> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// This is the last of the six tuple-axes forms, covering array and list for each of short,
		/// float and double.
		/// </summary>
		public virtual unsafe bool SetData(FacTupleDataAxes eTupleDataAxes, ref List<double> Values, uint uOffset)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<double>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// From here on, the FacDataAxis overloads (24 to 29) repeat the six array and list forms
		/// of 18 to 23 for a single axis.
		/// </summary>
		private System.Collections.Generic.List<string> SetData24_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("short*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The enum type of the first argument decides between this overload and the
		/// FacTupleDataAxes one with the same array type.
		/// </summary>
		public virtual unsafe bool SetData(FacDataAxis eDataAxis, ref short[] Values, uint uOffset)
		{
			object[] __Args = new object[] { eDataAxis, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (short[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData25_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("CalteVik::CMemoryPointer<short>");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Like its tuple counterpart, a short list is paired with CMemoryPointer&lt;short&gt; in
		/// signature 25.
		/// </summary>
		public virtual unsafe bool SetData(FacDataAxis eDataAxis, ref List<short> Values, uint uOffset)
		{
			object[] __Args = new object[] { eDataAxis, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<short>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData26_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("float*");
			Signature.Add("unsigned int");
			return Signature;
		}

		public virtual unsafe bool SetData(FacDataAxis eDataAxis, ref float[] Values, uint uOffset)
		{
			object[] __Args = new object[] { eDataAxis, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (float[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData27_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("std::vector<float,std::allocator<float> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// A float list on a single axis uses the std::vector&lt;float&gt; signature (27).
		/// </summary>
		public virtual unsafe bool SetData(FacDataAxis eDataAxis, ref List<float> Values, uint uOffset)
		{
			object[] __Args = new object[] { eDataAxis, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<float>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData28_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("double*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// A double array on a single axis uses signature 28 (double*), with uOffset in the third
		/// slot.
		/// </summary>
		public virtual unsafe bool SetData(FacDataAxis eDataAxis, ref double[] Values, uint uOffset)
		{
			object[] __Args = new object[] { eDataAxis, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (double[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData29_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("std::vector<double,std::allocator<double> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// This is the last SetData overload. Its list for double values on a single axis maps to
		/// std::vector&lt;double&gt;.
		/// </summary>
		public virtual unsafe bool SetData(FacDataAxis eDataAxis, ref List<double> Values, uint uOffset)
		{
			object[] __Args = new object[] { eDataAxis, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<double>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// The AppendData lists drop the unsigned int offset, so each of these signatures has only
		/// two entries.
		/// </summary>
		private System.Collections.Generic.List<string> AppendData30_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("short*");
			return Signature;
		}

		/// <summary>
		/// Uses the same call pattern as SetData, but with a two-element __Args. Slot 1 still holds
		/// the values and is still read back.
		/// </summary>
		public virtual unsafe bool AppendData(FacTupleDataAxes eTupleDataAxes, ref short[] Values)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (short[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData31_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("CalteVik::CMemoryPointer<short>");
			return Signature;
		}

		/// <summary>
		/// A short list again maps to CMemoryPointer&lt;short&gt; (31), not to std::vector.
		/// </summary>
		public virtual unsafe bool AppendData(FacTupleDataAxes eTupleDataAxes, ref List<short> Values)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<short>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData32_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("float*");
			return Signature;
		}

		/// <summary>
		/// A float array on an axes pair uses signature 32 (float*).
		/// </summary>
		public virtual unsafe bool AppendData(FacTupleDataAxes eTupleDataAxes, ref float[] Values)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (float[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData33_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("std::vector<float,std::allocator<float> >");
			return Signature;
		}

		/// <summary>
		/// A float list on an axes pair uses signature 33 (std::vector&lt;float&gt;).
		/// </summary>
		public virtual unsafe bool AppendData(FacTupleDataAxes eTupleDataAxes, ref List<float> Values)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<float>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData34_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("double*");
			return Signature;
		}

		/// <summary>
		/// A double array on an axes pair uses signature 34 (double*).
		/// </summary>
		public virtual unsafe bool AppendData(FacTupleDataAxes eTupleDataAxes, ref double[] Values)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (double[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData35_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}

		/// <summary>
		/// A double list on an axes pair uses signature 35 (std::vector&lt;double&gt;).
		/// </summary>
		public virtual unsafe bool AppendData(FacTupleDataAxes eTupleDataAxes, ref List<double> Values)
		{
			object[] __Args = new object[] { eTupleDataAxes, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<double>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// The FacDataAxis AppendData overloads 36 to 41 mirror 30 to 35, with the single-axis enum
		/// in place of the axes pair.
		/// </summary>
		private System.Collections.Generic.List<string> AppendData36_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("short*");
			return Signature;
		}

		/// <summary>
		/// The read-back works as in SetData: the caller's array reference is replaced by whatever
		/// slot 1 holds after the call.
		/// </summary>
		public virtual unsafe bool AppendData(FacDataAxis eDataAxis, ref short[] Values)
		{
			object[] __Args = new object[] { eDataAxis, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (short[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData37_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("CalteVik::CMemoryPointer<short>");
			return Signature;
		}

		/// <summary>
		/// A short list on a single axis maps to CMemoryPointer&lt;short&gt; in signature 37.
		/// </summary>
		public virtual unsafe bool AppendData(FacDataAxis eDataAxis, ref List<short> Values)
		{
			object[] __Args = new object[] { eDataAxis, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<short>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData38_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("float*");
			return Signature;
		}

		/// <summary>
		/// A float array on a single axis uses signature 38 (float*).
		/// </summary>
		public virtual unsafe bool AppendData(FacDataAxis eDataAxis, ref float[] Values)
		{
			object[] __Args = new object[] { eDataAxis, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (float[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData39_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("std::vector<float,std::allocator<float> >");
			return Signature;
		}

		/// <summary>
		/// A float list on a single axis uses signature 39 (std::vector&lt;float&gt;).
		/// </summary>
		public virtual unsafe bool AppendData(FacDataAxis eDataAxis, ref List<float> Values)
		{
			object[] __Args = new object[] { eDataAxis, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<float>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData40_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("double*");
			return Signature;
		}

		/// <summary>
		/// A double array on a single axis uses signature 40 (double*).
		/// </summary>
		public virtual unsafe bool AppendData(FacDataAxis eDataAxis, ref double[] Values)
		{
			object[] __Args = new object[] { eDataAxis, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (double[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendData41_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}

		/// <summary>
		/// A double list on a single axis uses signature 41 (std::vector&lt;double&gt;).
		/// </summary>
		public virtual unsafe bool AppendData(FacDataAxis eDataAxis, ref List<double> Values)
		{
			object[] __Args = new object[] { eDataAxis, Values };
			object __RetVal = CallNative(Reference, "AppendData", AppendData41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<double>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// State data accepts unsigned int and short values, as the single state value overloads
		/// do. A uint array maps to unsigned int*.
		/// </summary>
		private System.Collections.Generic.List<string> SetStateData42_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			Signature.Add("unsigned int*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// Takes the state target, the uint array in slot 1 and uOffset in slot 2, and copies slot
		/// 1 back after the call.
		/// </summary>
		public virtual unsafe bool SetStateData(FacStateDataTarget eStateDataTarget, ref uint[] Values, uint uOffset)
		{
			object[] __Args = new object[] { eStateDataTarget, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetStateData", SetStateData42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (uint[])__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// A uint list maps to std::vector&lt;unsigned int&gt;, while a short list (45) maps to
		/// CMemoryPointer&lt;short&gt;.
		/// </summary>
		private System.Collections.Generic.List<string> SetStateData43_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// The List&lt;uint&gt; read back from slot 1 may be a different object from the one passed
		/// in.
		/// </summary>
		public virtual unsafe bool SetStateData(FacStateDataTarget eStateDataTarget, ref List<uint> Values, uint uOffset)
		{
			object[] __Args = new object[] { eStateDataTarget, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetStateData", SetStateData43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<uint>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetStateData44_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			Signature.Add("short*");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// A short array for state data uses signature 44 (short*).
		/// </summary>
		public virtual unsafe bool SetStateData(FacStateDataTarget eStateDataTarget, ref short[] Values, uint uOffset)
		{
			object[] __Args = new object[] { eStateDataTarget, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetStateData", SetStateData44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (short[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetStateData45_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			Signature.Add("CalteVik::CMemoryPointer<short>");
			Signature.Add("unsigned int");
			return Signature;
		}

		/// <summary>
		/// A short list for state data uses signature 45 (CMemoryPointer&lt;short&gt;).
		/// </summary>
		public virtual unsafe bool SetStateData(FacStateDataTarget eStateDataTarget, ref List<short> Values, uint uOffset)
		{
			object[] __Args = new object[] { eStateDataTarget, Values, uOffset };
			object __RetVal = CallNative(Reference, "SetStateData", SetStateData45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<short>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// The AppendStateData lists drop the offset, leaving the target and the values.
		/// </summary>
		private System.Collections.Generic.List<string> AppendStateData46_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			Signature.Add("unsigned int*");
			return Signature;
		}

		/// <summary>
		/// Takes a uint array, uses signature 46 and reads slot 1 back into Values.
		/// </summary>
		public virtual unsafe bool AppendStateData(FacStateDataTarget eStateDataTarget, ref uint[] Values)
		{
			object[] __Args = new object[] { eStateDataTarget, Values };
			object __RetVal = CallNative(Reference, "AppendStateData", AppendStateData46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (uint[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendStateData47_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			Signature.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
			return Signature;
		}

		/// <summary>
		/// Takes a uint list, uses signature 47 (std::vector&lt;unsigned int&gt;).
		/// </summary>
		public virtual unsafe bool AppendStateData(FacStateDataTarget eStateDataTarget, ref List<uint> Values)
		{
			object[] __Args = new object[] { eStateDataTarget, Values };
			object __RetVal = CallNative(Reference, "AppendStateData", AppendStateData47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<uint>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendStateData48_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			Signature.Add("short*");
			return Signature;
		}

		/// <summary>
		/// Takes a short array, uses signature 48 (short*).
		/// </summary>
		public virtual unsafe bool AppendStateData(FacStateDataTarget eStateDataTarget, ref short[] Values)
		{
			object[] __Args = new object[] { eStateDataTarget, Values };
			object __RetVal = CallNative(Reference, "AppendStateData", AppendStateData48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (short[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> AppendStateData49_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			Signature.Add("CalteVik::CMemoryPointer<short>");
			return Signature;
		}

		/// <summary>
		/// Takes a short list, uses signature 49 (CMemoryPointer&lt;short&gt;).
		/// </summary>
		public virtual unsafe bool AppendStateData(FacStateDataTarget eStateDataTarget, ref List<short> Values)
		{
			object[] __Args = new object[] { eStateDataTarget, Values };
			object __RetVal = CallNative(Reference, "AppendStateData", AppendStateData49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (List<short>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// The single-value overloads choose their signature by value type. For AppendValue, short
		/// uses 2, float uses 1 and double uses 0. A mismatch between an overload and its signature
		/// would send the native side a value described with the wrong type.
		/// </summary>
		public virtual unsafe bool AppendValue(FacDataAxis eDataAxis, short value)
		{
			// Each value is boxed as its own C# type, so the object passed to CallNative matches
			// the type named in the signature list.
			object[] __Args = new object[] { eDataAxis, value };
			object __RetVal = CallNative(Reference, "AppendValue", AppendValue2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Reached by a float argument, or by an int variable, since int converts implicitly to
		/// float.
		/// </summary>
		public virtual unsafe bool AppendValue(FacDataAxis eDataAxis, float value)
		{
			object[] __Args = new object[] { eDataAxis, value };
			object __RetVal = CallNative(Reference, "AppendValue", AppendValue1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Reached by double values such as 2.5, which cannot convert implicitly to float or short.
		/// </summary>
		public virtual unsafe bool AppendValue(FacDataAxis eDataAxis, double value)
		{
			object[] __Args = new object[] { eDataAxis, value };
			object __RetVal = CallNative(Reference, "AppendValue", AppendValue0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// The index comes before the value. SetValue(axis, 2, 3) picks this short overload
		/// (signature 5), because the constant 3 fits in short. SetValue(axis, 2, 3.0) picks the
		/// double overload (signature 3).
		/// </summary>
		public virtual unsafe bool SetValue(FacDataAxis eDataAxis, uint uIndex, short value)
		{
			object[] __Args = new object[] { eDataAxis, uIndex, value };
			object __RetVal = CallNative(Reference, "SetValue", SetValue5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 4. An int variable for the value lands here, as it does for AppendValue.
		/// </summary>
		public virtual unsafe bool SetValue(FacDataAxis eDataAxis, uint uIndex, float value)
		{
			object[] __Args = new object[] { eDataAxis, uIndex, value };
			object __RetVal = CallNative(Reference, "SetValue", SetValue4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 3, the list with an unsigned int index and a double value.
		/// </summary>
		public virtual unsafe bool SetValue(FacDataAxis eDataAxis, uint uIndex, double value)
		{
			object[] __Args = new object[] { eDataAxis, uIndex, value };
			object __RetVal = CallNative(Reference, "SetValue", SetValue3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Both values must resolve to short to reach this overload (signature 8). SetTuple and
		/// AppendTuple calls with mixed constants such as (1, 2.5) resolve to the double overloads
		/// instead.
		/// </summary>
		public virtual unsafe bool AppendTuple(FacTupleDataAxes eTupleDataAxes, short value0, short value1)
		{
			object[] __Args = new object[] { eTupleDataAxes, value0, value1 };
			object __RetVal = CallNative(Reference, "AppendTuple", AppendTuple8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 7. A float value together with an int variable still resolves here,
		/// because int converts implicitly to float.
		/// </summary>
		public virtual unsafe bool AppendTuple(FacTupleDataAxes eTupleDataAxes, float value0, float value1)
		{
			object[] __Args = new object[] { eTupleDataAxes, value0, value1 };
			object __RetVal = CallNative(Reference, "AppendTuple", AppendTuple7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 6. For example, AppendTuple(axes, 1, 2.5) arrives here, since 2.5 only
		/// converts to double and 1 converts to double too.
		/// </summary>
		public virtual unsafe bool AppendTuple(FacTupleDataAxes eTupleDataAxes, double value0, double value1)
		{
			object[] __Args = new object[] { eTupleDataAxes, value0, value1 };
			object __RetVal = CallNative(Reference, "AppendTuple", AppendTuple6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 11. The uint index sits in slot 1, ahead of value0 and value1.
		/// </summary>
		public virtual unsafe bool SetTuple(FacTupleDataAxes eTupleDataAxes, uint uIndex, short value0, short value1)
		{
			object[] __Args = new object[] { eTupleDataAxes, uIndex, value0, value1 };
			object __RetVal = CallNative(Reference, "SetTuple", SetTuple11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 10, with two float values after the index.
		/// </summary>
		public virtual unsafe bool SetTuple(FacTupleDataAxes eTupleDataAxes, uint uIndex, float value0, float value1)
		{
			object[] __Args = new object[] { eTupleDataAxes, uIndex, value0, value1 };
			object __RetVal = CallNative(Reference, "SetTuple", SetTuple10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 9. SetTuple(axes, 0, 1, 2.5) arrives here, with index 0 as uint and both
		/// values converted to double.
		/// </summary>
		public virtual unsafe bool SetTuple(FacTupleDataAxes eTupleDataAxes, uint uIndex, double value0, double value1)
		{
			object[] __Args = new object[] { eTupleDataAxes, uIndex, value0, value1 };
			object __RetVal = CallNative(Reference, "SetTuple", SetTuple9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 13. A non-negative constant that fits in short, such as 5, picks this
		/// overload over the uint one.
		/// </summary>
		public virtual unsafe bool AppendStateValue(FacStateDataTarget eStateDataTarget, short value)
		{
			object[] __Args = new object[] { eStateDataTarget, value };
			object __RetVal = CallNative(Reference, "AppendStateValue", AppendStateValue13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 12. It is reached by uint values or by constants above the short range,
		/// such as 40000.
		/// </summary>
		public virtual unsafe bool AppendStateValue(FacStateDataTarget eStateDataTarget, uint value)
		{
			object[] __Args = new object[] { eStateDataTarget, value };
			object __RetVal = CallNative(Reference, "AppendStateValue", AppendStateValue12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 15. SetStateValue(target, 2, 5) lands here, because the constant 5
		/// prefers short over uint.
		/// </summary>
		public virtual unsafe bool SetStateValue(FacStateDataTarget eStateDataTarget, uint uIndex, short value)
		{
			object[] __Args = new object[] { eStateDataTarget, uIndex, value };
			object __RetVal = CallNative(Reference, "SetStateValue", SetStateValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Uses signature 14, where both the index and the value are unsigned int. This overload
		/// needs a uint value or a constant that does not fit in short.
		/// </summary>
		public virtual unsafe bool SetStateValue(FacStateDataTarget eStateDataTarget, uint uIndex, uint value)
		{
			object[] __Args = new object[] { eStateDataTarget, uIndex, value };
			object __RetVal = CallNative(Reference, "SetStateValue", SetStateValue14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}
	}
}
