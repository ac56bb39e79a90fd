using System;
using System.Collections.Generic;
                                        
namespace DordeNia
{
	public unsafe partial class CIScaleExt : CWrapperHelper, IScaleExt
	{
		#region Members
		/// <summary>
		/// Null after the parameterless constructor. Only a constructor argument or SetIFReference
		/// sets it.
		/// </summary>
		public CalteVik.IScaleExt* Reference;
		#endregion
		
		#region Construcion/Destruction

		public CIScaleExt() : base()
		{
		}
		public CIScaleExt(System.IntPtr Arg) : base()
		{
			// The pointer is taken without a check, so IntPtr.Zero gives a null Reference.
			Reference = (CalteVik.IScaleExt*)Arg.ToPointer();
		}
		public CIScaleExt(CalteVik.IScaleExt* Arg) : base()
		{
			Reference = (CalteVik.IScaleExt*)Arg;
		}
		#endregion
		
		#region Methods
		public void 
		SetIFReference( CalteVik.IScaleExt* Arg)
		{ 
			// Overwrites the pointer and leaves the object it held before untouched.
			Reference = Arg;
		}
		#endregion
		
		#region Members Function calls
		List< String > BaseObject0_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > Scale1_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		/// <summary>
		/// Both bounds and the scale type go in one call. The two doubles share a type, so their
		/// order alone distinguishes them.
		/// </summary>
		List< String > SetScale2_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("double");
			Signature.Add("double");
			Signature.Add("CalteVik::ICoreTypes::ScaleType");
			return Signature;
		}
		List< String > GetScaleType3_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > GetScaleMin4_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > GetScaleMax5_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > IsDescending6_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > SetScaleGaps7_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		/// <summary>
		/// Unlike the plain getters above, the gap and segment getters list a parameter: the same
		/// vector type their setters take.
		/// </summary>
		List< String > GetScaleGaps8_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		/// <summary>
		/// Adds a single gap from two doubles, which again are told apart only by position.
		/// </summary>
		List< String > AddScaleGap9_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}
		List< String > SetScaleSegments10_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		List< String > GetScaleSegments11_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		List< String > SetScaleSegmentsWithSlopes12_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		List< String > GetScaleSegmentsWithSlopes13_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		#endregion
	}
}
