using System;
namespace DordeNia{
	/// <summary>
	/// Wraps a native CalteVik.IFacCurve through a raw pointer. The class only stores that pointer.
	/// Each Signature method below returns the native parameter types of one wrapped call, in call
	/// order.
	/// </summary>
	public class CIFacCurve : CWrapperHelper, IFacCurve
	{
     		/// <summary>
     		/// Raw native pointer, public so other wrappers can read it. It stays null after the
     		/// parameterless constructor until SetIFReference is called.
     		/// </summary>
     		public unsafe CalteVik.IFacCurve* Reference;
    		public unsafe CIFacCurve()
    		{
    			// No pointer has to be stored in this class.
    			// You have to set the Reference pointer later (via method SetIFReference()).
       			bool WrappedConstructorCalled = false;
    			// The flag is set as the last step of the try block, so the finally block sees
    			// false only when something before it threw. In that case Dispose(true) runs
    			// before the exception leaves the constructor.
    			try
    			{
    				// Start out null. Any call through Reference needs SetIFReference first.
    				this.Reference = (CalteVik.IFacCurve*)0;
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
    		public unsafe CIFacCurve(IntPtr Arg)
    		{
    			// Convert pointer to custom C++ class pointer and save as reference.
       			bool WrappedConstructorCalled = false;
    			try
    			{
    				// IntPtr.Zero gives a null Reference, the same state as the parameterless
    				// constructor. Nothing checks that Arg really points to an IFacCurve.
    				this.Reference = (CalteVik.IFacCurve*)Arg.ToPointer();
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
    		public unsafe CIFacCurve(CalteVik.IFacCurve* Arg)
    		{
    			// Save reference pointer to custom C++ class.
       			bool WrappedConstructorCalled = false;
    			try
    			{
    				// The pointer is stored exactly as given, null included.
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
    		public unsafe void SetIFReference(CalteVik.IFacCurve* Arg)
    		{
    			// Overwrites the previous pointer as it is. Nothing here releases the old one or
    			// checks Arg for null.
    			this.Reference = Arg;
    		}
    		/// <summary>
    		/// A new list is built on every call. An empty list means the native call takes no
    		/// parameters.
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
    			// This is one entry for a single wide-string parameter. The commas belong to the
    			// template name and do not split it into several entries.
    			Signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetLegendTitle8_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetCurveDragMode9_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacDragMode");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetCurveDragMode10_Signature()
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
    		private System.Collections.Generic.List<string> SetCurveDrawMode13_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacCurveDrawMode");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetCurveDrawMode14_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetAxisTypes15_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacCoordinateType");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetAxisTypes16_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetScaleTypes17_Signature()
    		{
    			// Three parameters of the same enum type give three entries with equal text, told
    			// apart only by their position.
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetScaleTypes18_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// Only parameter types are recorded. This getter takes three parameters, so its
    			// list has three entries, while GetAxisTypes16 has none.
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			return Signature;
    		}
    		/// <summary>
    		/// This is a second GetScaleTypes overload with two parameters instead of three. The
    		/// trailing number in the method name keeps the two overloads apart.
    		/// </summary>
    		private System.Collections.Generic.List<string> GetScaleTypes19_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetIllustration20_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacIllustration");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetIllustration21_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetBufferMode22_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			Signature.Add("CalteVik::IFacadeTypes::FacBufferMode");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetBufferMode23_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPCurveCartesian24_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPBufferDisplayObject25_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPColorPalette26_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPLineStyleTable27_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPSymbolLineStyleTable28_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPSymbolFillStyleTable29_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			return Signature;
    		}
	}
}
