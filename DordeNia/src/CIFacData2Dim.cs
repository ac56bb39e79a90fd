/*
 * Forwards calls on a native two-dimensional data object through the base class's CallNative.
 * Arguments are boxed in parameter order alongside a list of native parameter types, the
 * reflection info of the overload and the native name. Most of the code is overloads: SetData and
 * SetRow come in eight forms each, one per managed container type, and SetValue comes in four, one
 * per element type. The C# compiler picks the overload from the argument types, and that choice
 * fixes which numbered list is sent. Only the Values argument of SetData and SetRow is read back
 * after a call.
 */
#region Using Directives
using System;
using System.Collections.Generic;
using CalteVik;
#endregion
namespace DordeNia {
	#region Class Definition
	/// <summary>
	/// This follows the same wrapper pattern: a public raw pointer, null from the parameterless
	/// constructor, and Dispose(true) only when construction throws.
	/// </summary>
	public class CIFacData2Dim : CWrapperHelper, IFacData2Dim {
		public unsafe CalteVik.IFacData2Dim* Reference;
	
		#region Constructors
		public unsafe CIFacData2Dim() {
			bool Success = false;
			
			try
			{
				Reference = null;
				
				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}
		
		public unsafe CIFacData2Dim(IntPtr Arg) {
			bool Success = false;
			
			try
			{
				// The address is reinterpreted without any check. IntPtr.Zero leaves Reference
				// null, the same state the parameterless constructor produces.
				Reference = ((CalteVik.IFacData2Dim*)Arg.ToPointer());
				
				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}
		
		public unsafe CIFacData2Dim(CalteVik.IFacData2Dim* Arg) {
			bool Success = false;
			
			try
			{
				Reference = Arg;
				
				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}
		#endregion
		
		#region IFReference Setters
		/// <summary>
		/// This overwrites the pointer without releasing the old one. Wrapper methods read
		/// Reference when they build their CallNative call.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IFacData2Dim* Arg) {
			Reference = Arg;
		}
		#endregion
		
		#region Methods Signatures
		#region Signature SetReservedDataCount0 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, unsigned int)
		/// <summary>
		/// This list is an axis plus three unsigned ints. Its first three entries match those of
		/// SetValue1 to 4, but the fourth is an unsigned int rather than a value.
		/// </summary>
		private List<string> SetReservedDataCount0_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			
			return Result;
		}
		#endregion
		
		#region Signature SetValue1 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, double)
		/// <summary>
		/// SetValue1 to 4 share their first three entries and differ only in the last: double,
		/// float, short or unsigned char. The base name is the same for all four, so an overload
		/// can be picked only by comparing that last entry.
		/// </summary>
		private List<string> SetValue1_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("double");
			
			return Result;
		}
		#endregion
		
		#region Signature SetValue2 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, float)
		/// <summary>
		/// The float SetValue overload sends this list.
		/// </summary>
		private List<string> SetValue2_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("float");
			
			return Result;
		}
		#endregion
		
		#region Signature SetValue3 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, short)
		/// <summary>
		/// The short SetValue overload sends this list.
		/// </summary>
		private List<string> SetValue3_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("short");
			
			return Result;
		}
		#endregion
		
		#region Signature SetValue4 (CalteVik::IFacadeTypes::Fac2DimDataAxis, unsigned int, unsigned int, unsigned char)
		/// <summary>
		/// The byte SetValue overload sends this list, with C# byte described as unsigned char.
		/// </summary>
		private List<string> SetValue4_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			Result.Add("unsigned char");
			
			return Result;
		}
		#endregion
		#endregion

		/// <summary>
		/// There are seven entries: the axis, the values, two unsigned counts, a bool and two ints.
		/// SetData5 to 12 are identical except for the second entry, which names the native form of
		/// Values: a pointer type for each array and another type name for each List&lt;T&gt;.
		/// </summary>
		private System.Collections.Generic.List<string> SetData5_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("unsigned char*");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("bool");
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// Values is the only ref parameter and the only element read back. It sits at element 1,
		/// so the counts, flag and offsets take elements 2 to 6 as boxed copies. Because ref needs
		/// an exact type match, a byte[] variable binds to this overload and a List&lt;byte&gt; to
		/// the next one.
		/// </summary>
		public virtual unsafe bool SetData(Fac2DimDataAxis e2DimDataAxis, ref byte[] Values, uint uXCount, uint uYCount, bool bAdjustCount, int iXOffset, int iYOffset)
		{
			// Arrays are reference types, so element 1 is the caller's own array. Writes into its
			// elements during the call show in the caller's array even before the read-back.
			object[] __Args = new object[] { e2DimDataAxis, Values, uXCount, uYCount, bAdjustCount, iXOffset, iYOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// The read-back changes the caller's variable only if element 1 was replaced. A null
			// Values stays null, since casting a null element does not throw.
			Values = (byte[])__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// List&lt;byte&gt; is described by the entry CalteVik::List, not by a pointer type.
		/// </summary>
		private System.Collections.Generic.List<string> SetData6_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("CalteVik::List");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("bool");
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// Nothing here copies the list into an array, so the list object itself is what element 1
		/// holds when CallNative runs.
		/// </summary>
		public virtual unsafe bool SetData(Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<byte> Values, uint uXCount, uint uYCount, bool bAdjustCount, int iXOffset, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, uXCount, uYCount, bAdjustCount, iXOffset, iYOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (System.Collections.Generic.List<byte>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// The second entry is short*, for the short[] overload.
		/// </summary>
		private System.Collections.Generic.List<string> SetData7_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("short*");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("bool");
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A short[] argument selects list 7. Otherwise this is the same as the byte[] form.
		/// </summary>
		public virtual unsafe bool SetData(Fac2DimDataAxis e2DimDataAxis, ref short[] Values, uint uXCount, uint uYCount, bool bAdjustCount, int iXOffset, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, uXCount, uYCount, bAdjustCount, iXOffset, iYOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (short[])__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// List&lt;short&gt; is described as CMemoryPointer&lt;short&gt;, not as a vector like the
		/// float and double list forms.
		/// </summary>
		private System.Collections.Generic.List<string> SetData8_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("CalteVik::CMemoryPointer<short>");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("bool");
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A List&lt;short&gt; argument selects list 8. The list object is passed and read back
		/// from element 1.
		/// </summary>
		public virtual unsafe bool SetData(Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<short> Values, uint uXCount, uint uYCount, bool bAdjustCount, int iXOffset, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, uXCount, uYCount, bAdjustCount, iXOffset, iYOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (System.Collections.Generic.List<short>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData9_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("float*");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("bool");
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A float[] argument selects list 9, whose second entry is float*.
		/// </summary>
		public virtual unsafe bool SetData(Fac2DimDataAxis e2DimDataAxis, ref float[] Values, uint uXCount, uint uYCount, bool bAdjustCount, int iXOffset, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, uXCount, uYCount, bAdjustCount, iXOffset, iYOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (float[])__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// List&lt;float&gt; maps to a vector of float.
		/// </summary>
		private System.Collections.Generic.List<string> SetData10_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("std::vector<float,std::allocator<float> >");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("bool");
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A List&lt;float&gt; argument selects list 10.
		/// </summary>
		public virtual unsafe bool SetData(Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<float> Values, uint uXCount, uint uYCount, bool bAdjustCount, int iXOffset, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, uXCount, uYCount, bAdjustCount, iXOffset, iYOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (System.Collections.Generic.List<float>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetData11_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("double*");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("bool");
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A double[] argument selects list 11, whose second entry is double*.
		/// </summary>
		public virtual unsafe bool SetData(Fac2DimDataAxis e2DimDataAxis, ref double[] Values, uint uXCount, uint uYCount, bool bAdjustCount, int iXOffset, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, uXCount, uYCount, bAdjustCount, iXOffset, iYOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (double[])__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// List&lt;double&gt; maps to a vector of double, the same type name the chart wrapper uses
		/// for scale gaps.
		/// </summary>
		private System.Collections.Generic.List<string> SetData12_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("std::vector<double,std::allocator<double> >");
			Signature.Add("unsigned int");
			Signature.Add("unsigned int");
			Signature.Add("bool");
			Signature.Add("int");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A List&lt;double&gt; argument selects list 12.
		/// </summary>
		public virtual unsafe bool SetData(Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<double> Values, uint uXCount, uint uYCount, bool bAdjustCount, int iXOffset, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, uXCount, uYCount, bAdjustCount, iXOffset, iYOffset };
			object __RetVal = CallNative(Reference, "SetData", SetData12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (System.Collections.Generic.List<double>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// SetRow lists have three entries: the axis, the values and one int offset. Unlike
		/// SetData, no counts are sent with the values. The second entries follow the same mapping
		/// as SetData5 to 12.
		/// </summary>
		private System.Collections.Generic.List<string> SetRow13_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("unsigned char*");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// Values is at element 1 and iYOffset at element 2. Only Values is read back, and as in
		/// SetData the array itself is what element 1 holds.
		/// </summary>
		public virtual unsafe bool SetRow(Fac2DimDataAxis e2DimDataAxis, ref byte[] Values, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, iYOffset };
			object __RetVal = CallNative(Reference, "SetRow", SetRow13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (byte[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetRow14_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("CalteVik::List");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A List&lt;byte&gt; argument selects list 14, with the entry CalteVik::List.
		/// </summary>
		public virtual unsafe bool SetRow(Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<byte> Values, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, iYOffset };
			object __RetVal = CallNative(Reference, "SetRow", SetRow14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (System.Collections.Generic.List<byte>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetRow15_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("short*");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A short[] argument selects list 15.
		/// </summary>
		public virtual unsafe bool SetRow(Fac2DimDataAxis e2DimDataAxis, ref short[] Values, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, iYOffset };
			object __RetVal = CallNative(Reference, "SetRow", SetRow15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (short[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetRow16_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("CalteVik::CMemoryPointer<short>");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A List&lt;short&gt; argument selects list 16, with the CMemoryPointer&lt;short&gt;
		/// entry.
		/// </summary>
		public virtual unsafe bool SetRow(Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<short> Values, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, iYOffset };
			object __RetVal = CallNative(Reference, "SetRow", SetRow16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (System.Collections.Generic.List<short>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetRow17_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("float*");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A float[] argument selects list 17.
		/// </summary>
		public virtual unsafe bool SetRow(Fac2DimDataAxis e2DimDataAxis, ref float[] Values, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, iYOffset };
			object __RetVal = CallNative(Reference, "SetRow", SetRow17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (float[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetRow18_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("std::vector<float,std::allocator<float> >");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A List&lt;float&gt; argument selects list 18.
		/// </summary>
		public virtual unsafe bool SetRow(Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<float> Values, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, iYOffset };
			object __RetVal = CallNative(Reference, "SetRow", SetRow18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (System.Collections.Generic.List<float>)__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetRow19_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("double*");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A double[] argument selects list 19.
		/// </summary>
		public virtual unsafe bool SetRow(Fac2DimDataAxis e2DimDataAxis, ref double[] Values, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, iYOffset };
			object __RetVal = CallNative(Reference, "SetRow", SetRow19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (double[])__Args[1];
			return (bool)__RetVal;
		}

		private System.Collections.Generic.List<string> SetRow20_Signature()
		{
			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
			Signature.Add("CalteVik::IFacadeTypes::Fac2DimDataAxis");
			Signature.Add("std::vector<double,std::allocator<double> >");
			Signature.Add("int");
			return Signature;
		}

		/// <summary>
		/// A List&lt;double&gt; argument selects list 20.
		/// </summary>
		public virtual unsafe bool SetRow(Fac2DimDataAxis e2DimDataAxis, ref System.Collections.Generic.List<double> Values, int iYOffset)
		{
			object[] __Args = new object[] { e2DimDataAxis, Values, iYOffset };
			object __RetVal = CallNative(Reference, "SetRow", SetRow20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			Values = (System.Collections.Generic.List<double>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// Four by-value arguments go with list 0, and nothing is read back. uSizeofDatatype
		/// travels as a plain unsigned int like the two reserved counts.
		/// </summary>
		public virtual unsafe bool SetReservedDataCount(Fac2DimDataAxis e2DimDataAxis, uint uReservedXCount, uint uReservedYCount, uint uSizeofDatatype)
		{
			object[] __Args = new object[] { e2DimDataAxis, uReservedXCount, uReservedYCount, uSizeofDatatype };
			object __RetVal = CallNative(Reference, "SetReservedDataCount", SetReservedDataCount0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// The compiler picks among the four SetValue overloads by the type of value. An int
		/// constant from 0 to 255 converts implicitly to byte, and byte is the better target than
		/// short, float or double. So SetValue(axis, 2, 3, 7) binds here and sends list 4 with
		/// unsigned char, while 300 binds the short overload and 70000 the float one.
		/// </summary>
		public virtual unsafe bool SetValue(Fac2DimDataAxis e2DimDataAxis, uint uXIndex, uint uYIndex, byte value)
		{
			object[] __Args = new object[] { e2DimDataAxis, uXIndex, uYIndex, value };
			object __RetVal = CallNative(Reference, "SetValue", SetValue4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// This sends list 3. A short variable binds here, and so does an int constant that fits in
		/// a short but not in a byte, such as 300 or -1.
		/// </summary>
		public virtual unsafe bool SetValue(Fac2DimDataAxis e2DimDataAxis, uint uXIndex, uint uYIndex, short value)
		{
			object[] __Args = new object[] { e2DimDataAxis, uXIndex, uYIndex, value };
			object __RetVal = CallNative(Reference, "SetValue", SetValue3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// This sends list 2. A non-constant int, uint or long argument binds here, since each
		/// converts implicitly to both float and double and float is the better target.
		/// </summary>
		public virtual unsafe bool SetValue(Fac2DimDataAxis e2DimDataAxis, uint uXIndex, uint uYIndex, float value)
		{
			object[] __Args = new object[] { e2DimDataAxis, uXIndex, uYIndex, value };
			object __RetVal = CallNative(Reference, "SetValue", SetValue2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// This sends list 1. A double argument such as 2.5 binds here, because double has no
		/// implicit conversion to float.
		/// </summary>
		public virtual unsafe bool SetValue(Fac2DimDataAxis e2DimDataAxis, uint uXIndex, uint uYIndex, double value)
		{
			object[] __Args = new object[] { e2DimDataAxis, uXIndex, uYIndex, value };
			object __RetVal = CallNative(Reference, "SetValue", SetValue1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}
	}
	#endregion
}
