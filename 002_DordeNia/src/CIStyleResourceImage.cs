using System;
using System.Collections.Generic;

using CalteVik;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native image style resource through the pointer in Reference; the wrapper holds no
	/// other state of its own.
	/// </summary>
	public class CIStyleResourceImage : CWrapperHelper, IStyleResourceImage 
	{
		public unsafe CalteVik.IStyleResourceImage* Reference;

		public unsafe CIStyleResourceImage() 
		{ 
      // bSuccess is set only after the assignment completes, so the finally block disposes the
      // object only when construction throws, and the exception still propagates.
      bool bSuccess = false;
		  try
		  {
			  // A wrapper made this way points at no native object until SetIFReference or a
			  // direct write to Reference supplies one.
			  Reference = null;
        bSuccess=true;
		  }
      finally
      {
        if(!bSuccess) 
        {
          Dispose(true);
        }
      }
		}

		public unsafe CIStyleResourceImage(IntPtr Arg) 
		{ 
      bool bSuccess = false;
		  try
		  {
			  // The handle is reinterpreted as it is, with no check; IntPtr.Zero yields a null
			  // Reference.
			  Reference = (CalteVik.IStyleResourceImage*) Arg.ToPointer(); 
        bSuccess=true;
		  }
      finally
      {
        if(!bSuccess) 
        {
          Dispose(true);
        }
      }
		} 

    public unsafe CIStyleResourceImage(CalteVik.IStyleResourceImage* Arg) 
    { 
      bool bSuccess = false;
      try
      {
        Reference = Arg; 
        bSuccess=true;
      }
      finally
      {
        if(!bSuccess) 
        {
          Dispose(true);
        }
      }
    }

		/// <summary>
		/// This function is for internal use
		/// Replaces the internal reference handle with a new reference to a native object
		/// </summary>
		/// <param name="Arg">New reference to C++ object</param>
		public unsafe void SetIFReference(CalteVik.IStyleResourceImage* Arg) { Reference = Arg; }

		/// <summary>
		/// Function signature for BaseObject
		/// </summary>
		private List<string> BaseObject0_Signature()
		{
			// Each signature list holds the native parameter type names in order; an empty list
			// means the function takes no parameters.
			List<string> resultList = new List<string>();
			return resultList;
		}

		/// <summary>
		/// Function signature for StyleResource
		/// </summary>
		private List<string> StyleResource1_Signature()
		{
			List<string> resultList = new List<string>();
			return resultList;
		}

		/// <summary>
		/// Function signature for SetForeground
		/// </summary>
		private List<string> SetForeground2_Signature()
		{
			List<string> resultList = new List<string>();
			resultList.Add("CalteVik::CColor");
			return resultList;
		}

		/// <summary>
		/// Function signature for getForeground
		/// </summary>
		private List<string> GetForeground3_Signature()
		{
			List<string> resultList = new List<string>();
			return resultList;
		}

		/// <summary>
		/// Function signature for SetBackground
		/// </summary>
		private List<string> SetBackground4_Signature()
		{
			List<string> resultList = new List<string>();
			resultList.Add("CalteVik::CColor");
			return resultList;
		}

		/// <summary>
		/// Function signature for getBackground
		/// </summary>
		private List<string> GetBackground5_Signature()
		{
			List<string> resultList = new List<string>();
			return resultList;
		}

		/// <summary>
		/// Function signature for SetTextureFillMode
		/// </summary>
		private List<string> SetTextureFillMode6_Signature()
		{
			List<string> resultList = new List<string>();
			// The enum type is named with its enclosing native interface, in C++ scope syntax.
			resultList.Add("CalteVik::IStyleResourceImage::TextureFillMode");
			return resultList;
		}

		/// <summary>
		/// Function signature for GetTextureFillMode
		/// </summary>
		private List<string> GetTextureFillMode7_Signature()
		{
			List<string> resultList = new List<string>();
			return resultList;
		}

		/// <summary>
		/// Function signature for SetImageData
		/// </summary>
		private List<string> SetImageData8_Signature()
		{
			List<string> resultList = new List<string>();
			resultList.Add("char*");
			return resultList;
		}

		/// <summary>
		/// Function signature for GetImageData
		/// </summary>
		private List<string> GetImageData9_Signature()
		{
			List<string> resultList = new List<string>();
			return resultList;
		}

		/// <summary>
		/// Function signature for GetSPImageData
		/// </summary>
		private List<string> GetSPImageData10_Signature()
		{
			List<string> resultList = new List<string>();
			return resultList;
		}
	}
}
