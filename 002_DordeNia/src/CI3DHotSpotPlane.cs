using System;
using System.Collections.Generic;

// CI3DHotSpotPlane 
// CI3DHotSpotPlane implements I3DHotSpotPlane 

namespace DordeNia
{
	/// <summary>
	/// Wraps a native I3DHotSpotPlane through a raw pointer that this class never frees.
	/// </summary>
	public class CI3DHotSpotPlane : CWrapperHelper, I3DHotSpotPlane
	{
		public unsafe CalteVik.I3DHotSpotPlane* Reference;  // Reference to native object

		public unsafe CI3DHotSpotPlane()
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
		public unsafe CI3DHotSpotPlane(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DHotSpotPlane*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		public unsafe CI3DHotSpotPlane(CalteVik.I3DHotSpotPlane* Arg)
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
		public unsafe void SetIFReference(CalteVik.I3DHotSpotPlane* Arg)
		{
			Reference = Arg;
		}	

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


		/// <summary>
		/// There is no DisplayObject entry, so the style methods start at index 2.
		/// </summary>
		List<string> SetFillStyle2_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetFillStyle3_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetEdgeLineStyle4_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetEdgeLineStyle5_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Uses the same ICoreTypes enum as CI3DHotSpotLine.
		/// </summary>
		List<string> SetCoordinateType6_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::ICoreTypes::CoordinateType"
			};
		}


		List<string> GetCoordinateType7_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawXDir8_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawXDir9_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawYDir10_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawYDir11_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawZDir12_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawZDir13_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes a single int, as SetHitId22 in CI3DHotSpotLine does.
		/// </summary>
		List<string> SetHitId14_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		List<string> GetHitId15_Signature()
		{
			return new List<string>
			{ 
			};
		}

	}
}
