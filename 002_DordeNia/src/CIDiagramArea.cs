using System;
using CalteVik;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native diagram area by raw pointer. The wrapper never allocates or frees the native
	/// object, so the pointer must stay valid while this instance uses it.
	/// </summary>
	public unsafe class CIDiagramArea : DordeNia.CWrapperHelper, DordeNia.IDiagramArea
	{
		public CalteVik.IDiagramArea* Reference;

		/// <summary>
		/// Leaves Reference null until SetIFReference supplies a pointer.
		/// </summary>
		public CIDiagramArea()
			: base()
		{
			Reference = null;
		}

		/// <summary>
		/// The IntPtr is reinterpreted as-is, with no null or type check.
		/// </summary>
		public CIDiagramArea(IntPtr Arg)
			: base()
		{
			Reference = (CalteVik.IDiagramArea*)(Arg.ToPointer());
		}

		public CIDiagramArea(CalteVik.IDiagramArea* Arg)
			: base()
		{
			Reference = Arg;
		}

		public void SetIFReference(CalteVik.IDiagramArea* Arg)
		{
			Reference = Arg;
		}

		/// <summary>
		/// Each _Signature list holds the native parameter types of one wrapped call, in call
		/// order; an empty list means the call takes no parameters.
		/// </summary>
		private System.Collections.Generic.List<String> BaseObject0_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> LayoutableObject1_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> GetWidth2_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> GetHeight3_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}
	}
}
