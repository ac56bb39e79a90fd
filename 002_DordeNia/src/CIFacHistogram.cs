using System;
namespace DordeNia{
	/// <summary>
	/// Wraps a native CalteVik.IFacHistogram through a raw pointer. The class only stores that
	/// pointer, and the Signature methods list the native parameter types of each wrapped call, in
	/// order.
	/// </summary>
	public class CIFacHistogram : CWrapperHelper, IFacHistogram
	{
     		/// <summary>
     		/// Public raw native pointer. It is null after the parameterless constructor until
     		/// SetIFReference sets it.
     		/// </summary>
     		public unsafe CalteVik.IFacHistogram* Reference;
    		public unsafe CIFacHistogram()
    		{
    			// No pointer has to be stored in this class.
    			// You have to set the Reference pointer later (via method SetIFReference()).
       			bool WrappedConstructorCalled = false;
    			// The flag is set only once the try block has run to its end. If anything throws
    			// before that, the finally block calls Dispose(true) before the exception
    			// propagates.
    			try
    			{
    				// Null until SetIFReference is called. Calls through Reference need a pointer
    				// set first.
    				this.Reference = (CalteVik.IFacHistogram*)0;
      				WrappedConstructorCalled = true;
    			}
       			finally
       			{
    				if (!WrappedConstructorCalled)
    				{
    					// The wrapped constructor was not called properly.
    					// Either a C# exception has occured or the wrapped constructor has been failed.
    					// Finally we have to clear the reference.
    					this.Dispose(true);
    				}
       			}
    		}
    		// Create this instance with importing the pointer from another C# class. 
    		public unsafe CIFacHistogram(IntPtr Arg)
    		{
    			// Convert pointer to custom C++ class pointer and save as reference.
       			bool WrappedConstructorCalled = false;
    			try
    			{
    				// IntPtr.Zero leaves Reference null, as the parameterless constructor does.
    				// The cast does not check what Arg points to.
    				this.Reference = (CalteVik.IFacHistogram*)Arg.ToPointer();
      				WrappedConstructorCalled = true;
    			}
       			finally
       			{
    				if (!WrappedConstructorCalled)
    				{
    					// The wrapped constructor was not called properly.
    					// Either a C# exception occured or the wrapped constructor failed.
    					// Finally we have to clear the reference.
    					this.Dispose(true);
    				}
       			}
    		}
    		public unsafe CIFacHistogram(CalteVik.IFacHistogram* Arg)
    		{
    			// Save reference pointer to custom C++ class.
       			bool WrappedConstructorCalled = false;
    			try
    			{
    				// Stored as given, null included.
    				this.Reference = Arg;
      				WrappedConstructorCalled = true;
    			}
       			finally
       			{
    				if (!WrappedConstructorCalled)
    				{
    					// The wrapped constructor was not called properly.
    					// Either a C# exception occured or the wrapped constructor failed.
    					// Finally we have to clear the reference.
    					this.Dispose(true);
    				}
       			}
    		}
    		// Set Reference pointer to custom C++ class afterwards.
    		// This is useful if you instantiate the wrapper class without any arguments or 
    		// if you have to use more than one instance of this wrapper class.
    		public unsafe void SetIFReference(CalteVik.IFacHistogram* Arg)
    		{
    			// Replaces the previous pointer without releasing it and without checking Arg for
    			// null.
    			this.Reference = Arg;
    		}
    		/// <summary>
    		/// A new list on every call. Empty means the native call takes no parameters.
    		/// </summary>
    		private System.Collections.Generic.List<string> BaseObject0_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> Data1_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetChartId2_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("char*");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetChartId3_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetVisible4_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("bool");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetVisible5_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> IsVisible6_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetLegendTitle7_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// One entry, even though the wide-string template name contains commas.
    			Signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetLegendTitle8_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetHistogramDragMode9_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacDragMode");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetHistogramDragMode10_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetStyleIndex11_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("int");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetStyleIndex12_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetBarOrientation13_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacBarOrientation");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetBarOrientation14_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetRepresentationMode15_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacRepresentationMode");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetRepresentationMode16_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetBarTextGroupsCount17_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// The count is unsigned on the native side, so it cannot be negative there.
    			Signature.Add("unsigned int");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetBarTextGroupsCount18_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetBarTexts19_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// The unsigned int comes first and the vector second. The list has two entries:
    			// index 0 is "unsigned int" and index 1 is the whole wide-string vector type.
    			Signature.Add("unsigned int");
    			Signature.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetBarTexts20_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// The getter takes the same two parameters as SetBarTexts19, so its list matches
    			// that one entry for entry.
    			Signature.Add("unsigned int");
    			Signature.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetBarTextPositions21_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("unsigned int");
    			// Same layout as the bar texts, but the vector holds FacBarTextPosition values.
    			// The enum keyword is part of the recorded type text.
    			Signature.Add("std::vector<enum CalteVik::IFacadeTypes::FacBarTextPosition,std::allocator<enum CalteVik::IFacadeTypes::FacBarTextPosition> >");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetBarTextPositions22_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("unsigned int");
    			Signature.Add("std::vector<enum CalteVik::IFacadeTypes::FacBarTextPosition,std::allocator<enum CalteVik::IFacadeTypes::FacBarTextPosition> >");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetBarTextOrientation23_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// After the unsigned int comes a single FacBarTextOrientation value, not a vector.
    			Signature.Add("unsigned int");
    			Signature.Add("CalteVik::IFacadeTypes::FacBarTextOrientation");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetBarTextOrientation24_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("unsigned int");
    			Signature.Add("CalteVik::IFacadeTypes::FacBarTextOrientation");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPHistogram25_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPLineStyleTable26_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPFillStyleTable27_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
	}
}
