using System;
using System.Collections.Generic;

// CI3DShapeGeometrical 
// CI3DShapeGeometrical implements I3DShapeGeometrical 

namespace DordeNia
{
	/// <summary>
	/// Holds a raw pointer to a native I3DShapeGeometrical. Nothing in this class frees that
	/// object, so its lifetime stays with the native side.
	/// </summary>
	public class CI3DShapeGeometrical : CWrapperHelper, I3DShapeGeometrical
	{
		/// <summary>
		/// Public and possibly null. Nothing here checks it before use.
		/// </summary>
		public unsafe CalteVik.I3DShapeGeometrical* Reference;  // Reference to native object

		/// <summary>
		/// Leaves Reference null until SetIFReference is called.
		/// </summary>
		public unsafe CI3DShapeGeometrical()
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
		/// The cast is unchecked. IntPtr.Zero gives a null Reference, and any other value is taken
		/// to point at an I3DShapeGeometrical.
		/// </summary>
		public unsafe CI3DShapeGeometrical(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DShapeGeometrical*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		public unsafe CI3DShapeGeometrical(CalteVik.I3DShapeGeometrical* Arg)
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
		/// Replaces the pointer without releasing the old one and without checking whether this
		/// object is disposed.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.I3DShapeGeometrical* Arg)
		{
			Reference = Arg;
		}	

 		/// <summary>
 		/// Each _Signature method lists the native parameter types in parameter order, and an empty
 		/// list means no parameters. The number runs from 0 in declaration order.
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


		List<string> SetGeometricalShape3_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::I3DShapeGeometrical::GeometricalShape"
			};
		}


		List<string> GetGeometricalShape4_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetValuesInWorldCoordinates5_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetValuesInWorldCoordinates6_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetPosition7_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::C3DPoint<float>"
			};
		}


		List<string> GetPosition8_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Order matters here: the float comes first, then the point type.
		/// </summary>
		List<string> SetRotation9_Signature()
		{
			return new List<string>
			{ 
				"float",
				"CalteVik::C3DPoint<float>"
			};
		}


		/// <summary>
		/// Lists the same types in the same order as SetRotation9, so keep the two lists in step.
		/// </summary>
		List<string> GetRotation10_Signature()
		{
			return new List<string>
			{ 
				"float",
				"CalteVik::C3DPoint<float>"
			};
		}


		List<string> SetRotationByAngles11_Signature()
		{
			return new List<string>
			{ 
				"float",
				"float"
			};
		}


		List<string> GetRotationByAngles12_Signature()
		{
			return new List<string>
			{ 
				"float",
				"float"
			};
		}


		/// <summary>
		/// Three floats, the same as GetExtents14.
		/// </summary>
		List<string> SetExtents13_Signature()
		{
			return new List<string>
			{ 
				"float",
				"float",
				"float"
			};
		}


		List<string> GetExtents14_Signature()
		{
			return new List<string>
			{ 
				"float",
				"float",
				"float"
			};
		}


		/// <summary>
		/// char* entries are native C strings, as in the other style setters here.
		/// </summary>
		List<string> SetShapeFillStyle15_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetShapeFillStyle16_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetShapeLineStyle17_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetShapeLineStyle18_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetTextureData19_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetTextureData20_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetForceGLLegacyMode21_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetForceGLLegacyMode22_Signature()
		{
			return new List<string>
			{ 
			};
		}

	}
}
