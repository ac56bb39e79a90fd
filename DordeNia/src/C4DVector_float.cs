/*
 * Wraps a native vector of four floats kept in a 16-byte block, which each constructor gets from
 * CopyObject, either copied from an existing native address or newly made. The private signature
 * methods give the native parameter types of each overload. The four-float constructor and Set
 * pass one of these lists, with an argument array, to CallNative, which runs the named native
 * member on Reference. Every constructor disposes the base if setup throws.
 */
using System;
namespace DordeNia
{
	public class C4DVector_float : CWrapperHelper {
		 /// <summary>
		 /// Points to this wrapper's 16-byte native copy, which CallNative receives as the target
		 /// object.
		 /// </summary>
		 public unsafe CalteVik.cp* Reference;
		 public unsafe C4DVector_float(System.IntPtr Arg) : base() {
			 // Set to true only after CopyObject returns, so the finally disposes the base on any
			 // exception without catching it, and the exception still reaches the caller.
			 bool Success = false;
			 try{
				 // 16 bytes holds four 4-byte floats, matching the four float entries in the
				 // C4DVector_float2 signature.
				 Reference = (CalteVik.cp*)CopyObject(Arg.ToPointer(),16);
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
	/// <summary>
	/// Each signature method lists, in order, the native parameter types of one overload, as
	/// strings.
	/// </summary>
	private System.Collections.Generic.List<string>C4DVector_float0_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::C3DPoint<float>");
	 return Signature; }
	private System.Collections.Generic.List<string>C4DVector_float1_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::C4DVector<float>");
	 return Signature; }
	private System.Collections.Generic.List<string>C4DVector_float2_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("float");
	 Signature.Add("float");
	 Signature.Add("float");
	 Signature.Add("float");
	 return Signature; }
	/// <summary>
	/// An empty list stands for the overload with no parameters.
	/// </summary>
	private System.Collections.Generic.List<string>C4DVector_float3_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>Set4_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("float");
	 Signature.Add("float");
	 Signature.Add("float");
	 Signature.Add("float");
	 return Signature; }
	private System.Collections.Generic.List<string>GetIndex5_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 return Signature; }
	private System.Collections.Generic.List<string>SetIndex6_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 Signature.Add("float");
	 return Signature; }
	private System.Collections.Generic.List<string>Normalize7_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::C3DPoint<float>");
	 return Signature; }
	private System.Collections.Generic.List<string>operator___equal8_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::C4DVector<float>");
	 return Signature; }
	private System.Collections.Generic.List<string>operator___equal9_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::C4DVector<float>");
	 return Signature; }
	private System.Collections.Generic.List<string>operator__equal__equal10_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::C4DVector<float>");
	 return Signature; }
	private System.Collections.Generic.List<string>operator__not__equal11_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("CalteVik::C4DVector<float>");
	 return Signature; }
	private System.Collections.Generic.List<string>operator__lsqbracket__rsqbracket12_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("int");
	 return Signature; }

		 /// <summary>
		 /// A zeroed native vector.
		 /// </summary>
		 public unsafe C4DVector_float()
		 {
		 	try
		 	{
		 		Reference = (CalteVik.cp*)CopyObject(null, 16);
		 	}
		 	catch
		 	{
		 		Dispose(true);
		 		throw;
		 	}
		 }

		 public unsafe C4DVector_float(float x, float y, float z, float w)
		 {
		 	try
		 	{
		 		// The storage must exist before the native constructor below runs on it with x, y,
		 		// z and w.
		 		Reference = (CalteVik.cp*)CopyObject(null, 16);
		 		object[] __Args = new object[] { x, y, z, w };
		 		// The member name and its four-float signature choose the native overload, and
		 		// typeof(void) with "void" gives the return type expected.
		 		CallNative(Reference, "C4DVector_float", C4DVector_float2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 	}
		 	catch
		 	{
		 		Dispose(true);
		 		throw;
		 	}
		 }

		 public virtual unsafe void Set(float x, float y, float z, float w)
		 {
		 	// Boxes the arguments in the same order as Set4_Signature lists their types.
		 	object[] __Args = new object[] { x, y, z, w };
		 	CallNative(Reference, "Set", Set4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		 }
	}
}
