using System;
namespace DordeNia
{
	/// <summary>
	/// Wraps a native ICoordinateSystemSmith pointer held in Reference. Reference is null after the
	/// parameterless constructor, or when the IntPtr argument is IntPtr.Zero.
	/// </summary>
	public class CICoordinateSystemSmith : CWrapperHelper, ICoordinateSystemSmith {
	 	 public unsafe CalteVik.ICoordinateSystemSmith* Reference;
		 public unsafe CICoordinateSystemSmith() : base() {
			 // If the body throws before Success is set, base.Dispose(true) runs in finally and
			 // the exception still propagates. Every constructor here uses the same guard.
			 bool Success = false;
			 try{
				 Reference = null;
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		 public unsafe CICoordinateSystemSmith(System.IntPtr Arg) : base() {
			 bool Success = false;
			 try{
	 			 Reference = (CalteVik.ICoordinateSystemSmith*)Arg.ToPointer();
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		 public unsafe CICoordinateSystemSmith(CalteVik.ICoordinateSystemSmith* Arg) : base() {
			 bool Success = false;
			 try{
				 Reference = Arg;
				 Success = true;
			 }
			 finally {
				 if (!Success) base.Dispose(true);
			 }
		 }
		/// <summary>
		/// Replaces Reference as given, with no null check, so passing null unbinds the wrapper.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.ICoordinateSystemSmith* Arg){
			Reference = Arg;
		}
	 private System.Collections.Generic.List<string>CoordinateSystem0_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>BaseObject1_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	private System.Collections.Generic.List<string>CoordinateSystemPolar2_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
	/// <summary>
	/// SetSmithInverted takes one bool; its getter takes nothing.
	/// </summary>
	private System.Collections.Generic.List<string>SetSmithInverted3_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 Signature.Add("bool");
	 return Signature; }
	private System.Collections.Generic.List<string>GetSmithInverted4_Signature() {
	 var Signature = new System.Collections.Generic.List<string>();
	 return Signature; }
}
}
