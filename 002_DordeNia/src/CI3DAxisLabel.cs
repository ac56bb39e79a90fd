using System;
using System.Collections.Generic;

// CI3DAxisLabel 
// CI3DAxisLabel implements I3DAxisLabel 

namespace DordeNia
{
	/// <summary>
	/// Same pointer-wrapper pattern as CI3DShapeGeometrical. Every signature here is empty.
	/// </summary>
	public class CI3DAxisLabel : CWrapperHelper, I3DAxisLabel
	{
		public unsafe CalteVik.I3DAxisLabel* Reference;  // Reference to native object

		public unsafe CI3DAxisLabel()
		{
			try
			{
				Reference = null;
			}
			catch
			{ 
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
		
		/// <summary>
		/// The cast is unchecked. IntPtr.Zero leaves Reference null.
		/// </summary>
		public unsafe CI3DAxisLabel(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DAxisLabel*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		public unsafe CI3DAxisLabel(CalteVik.I3DAxisLabel* Arg)
		{ 
			try
			{
				Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
	
		/// <summary>
		/// Overwrites the pointer without releasing the previous one.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.I3DAxisLabel* Arg)
		{
			Reference = Arg;
		}	

 		/// <summary>
 		/// An empty list means the native method takes no parameters.
 		/// </summary>
 		List<string> BaseObject0_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> ContextGroup1_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> DisplayObject2_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> AxisLabel3_Signature()
		{
			return new List<string>
			{ 
			};
		}

	}
}
