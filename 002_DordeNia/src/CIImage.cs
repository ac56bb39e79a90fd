using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wraps a raw native image pointer; the wrapper never allocates or frees it, so the pointee's
	/// lifetime is the caller's to manage.
	/// </summary>
	public class CIImage : CWrapperHelper, IImage
	{
		public unsafe CalteVik.IImage* Reference;

		/// <summary>
		/// Leaves Reference null; set it through SetIFReference before any native call is made
		/// through it.
		/// </summary>
		public unsafe CIImage() : base()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg.ToPointer gives the raw address unchecked; IntPtr.Zero yields a null Reference.
		/// </summary>
		public unsafe CIImage(IntPtr Arg)
		{
			Reference = (CalteVik.IImage*)Arg.ToPointer();
		}
		public unsafe CIImage(CalteVik.IImage* Arg)
		{
			Reference = Arg;
		}


		/// <summary>
		/// Replaces the pointer without releasing the previous one, so the old native object stays
		/// owned elsewhere.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IImage* Arg) {
			this.Reference = Arg;
		}




		// Funktion Signature
		private List<string> BaseObject0_Signature() {
			// Empty list means the operation takes no parameters, same as the other getters and
			// base-type entries.
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> ContextGroup1_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> DisplayObject2_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> LayoutableObject3_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetDestinationSizeMode4_Signature () {
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("CalteVik::ICoreTypes::DestinationSizeMode");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetDestinationSizeMode5_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetDestinationSize6_Signature () {
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("int");
			 Parameterlist.Add ("int");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetDestinationSize7_Signature () {
			// Lists two ints although the getter has no value to set, so these entries describe
			// the outputs in setter order.
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("int");
			 Parameterlist.Add ("int");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetPhysicalDestinationRect8_Signature () {
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("CalteVik::CPoint<double>");
			 Parameterlist.Add ("CalteVik::CPoint<double>");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetPhysicalDestinationRect9_Signature () {
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("CalteVik::CPoint<double>");
			 Parameterlist.Add ("CalteVik::CPoint<double>");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> EnableSourceRect10_Signature () {
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("CalteVik::CRect<int>");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> DisableSourceRect11_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetSourceRect12_Signature () {
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("CalteVik::CRect<int>");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetData13_Signature () {
			var Parameterlist = new  List<string>();
			 // Pixel data is passed as a raw char pointer with no length entry, so buffer size
			 // must be agreed outside this list.
			 Parameterlist.Add ("char*");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetData14_Signature () {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetDestinationSettings15_Signature () {
			// Each entry is the native C++ type name as text, one per parameter, in call order.
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("CalteVik::CImageSettings");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetDestinationSettings16_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}
	}
}
