using System;
using System.Collections.Generic;

// CI3DHotSpotLine 
// CI3DHotSpotLine implements I3DHotSpotLine 

namespace DordeNia
{
	/// <summary>
	/// Wraps a native I3DHotSpotLine. There is no DisplayObject entry, so the numbering shifts and
	/// SetLineStyle is 2.
	/// </summary>
	public class CI3DHotSpotLine : CWrapperHelper, I3DHotSpotLine
	{
		public unsafe CalteVik.I3DHotSpotLine* Reference;  // Reference to native object

		public unsafe CI3DHotSpotLine()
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
		/// The cast is unchecked, and IntPtr.Zero gives a null Reference.
		/// </summary>
		public unsafe CI3DHotSpotLine(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DHotSpotLine*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		public unsafe CI3DHotSpotLine(CalteVik.I3DHotSpotLine* Arg)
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
		/// Replaces the pointer without releasing the old one or checking m_disposed.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.I3DHotSpotLine* Arg)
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


		List<string> SetLineStyle2_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetLineStyle3_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Uses the shared ICoreTypes enum, the same one as in CI3DHotSpotPlane.
		/// </summary>
		List<string> SetCoordinateType4_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::ICoreTypes::CoordinateType"
			};
		}


		List<string> GetCoordinateType5_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawXDir6_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawXDir7_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawYDir8_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawYDir9_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawZDir10_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawZDir11_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetHotSpotToWallOnly12_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetHotSpotToWallOnly13_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetGroundMarkLineStyle14_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetGroundMarkLineStyle15_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetExtendGroundMarksToAxisLabels16_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetExtendGroundMarksToAxisLabels17_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes a single int.
		/// </summary>
		List<string> SetUncoverFactor18_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		List<string> GetUncoverFactor19_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes an int, then ICoreTypes::OutsideBehaviour, not I3DCurve's enum. The getter takes
		/// only the int.
		/// </summary>
		List<string> SetOutsideBehaviour20_Signature()
		{
			return new List<string>
			{ 
				"int",
				"CalteVik::ICoreTypes::OutsideBehaviour"
			};
		}


		List<string> GetOutsideBehaviour21_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		/// <summary>
		/// Takes a single int. CI3DHotSpotPlane lists the same type.
		/// </summary>
		List<string> SetHitId22_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		List<string> GetHitId23_Signature()
		{
			return new List<string>
			{ 
			};
		}

	}
}
