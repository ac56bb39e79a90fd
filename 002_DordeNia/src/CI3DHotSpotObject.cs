using System;
using System.Collections.Generic;

// CI3DHotSpotObject 
// CI3DHotSpotObject implements I3DHotSpotObject 

namespace DordeNia
{
	/// <summary>
	/// Wraps a native I3DHotSpotObject through a raw pointer that this class never frees.
	/// </summary>
	public class CI3DHotSpotObject : CWrapperHelper, I3DHotSpotObject
	{
		public unsafe CalteVik.I3DHotSpotObject* Reference;  // Reference to native object

		public unsafe CI3DHotSpotObject()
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
		public unsafe CI3DHotSpotObject(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DHotSpotObject*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		public unsafe CI3DHotSpotObject(CalteVik.I3DHotSpotObject* Arg)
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
		public unsafe void SetIFReference(CalteVik.I3DHotSpotObject* Arg)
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


		List<string> DisplayObject2_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> AddSubElement3_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> RemoveSubElements4_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Overload 5 adds an int after the vector. Overload 6 has only the vector, so the index is
		/// what tells them apart.
		/// </summary>
		List<string> GetSubElementList5_Signature()
		{
			return new List<string>
			{ 
				"std::vector<char const *,std::allocator<char const *> >",
				"int"
			};
		}


		List<string> GetSubElementList6_Signature()
		{
			return new List<string>
			{ 
				"std::vector<char const *,std::allocator<char const *> >"
			};
		}


		/// <summary>
		/// Takes an unsigned int, then a C string, as in I3DCurve's SetData29.
		/// </summary>
		List<string> SetMeasData7_Signature()
		{
			return new List<string>
			{ 
				"unsigned int",
				"char*"
			};
		}


		/// <summary>
		/// Takes no parameters.
		/// </summary>
		List<string> RemoveMeasData8_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> GetMeasDataList9_Signature()
		{
			return new List<string>
			{ 
				"std::vector<char const *,std::allocator<char const *> >"
			};
		}


		List<string> SetXGrid10_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetXGrid11_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetYGrid12_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetYGrid13_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetZGrid14_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetZGrid15_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Three ints in the same order as GetGroundMarkHitIds17.
		/// </summary>
		List<string> SetGroundMarkHitIds16_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int",
				"int"
			};
		}


		List<string> GetGroundMarkHitIds17_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int",
				"int"
			};
		}

	}
}
