/*
 * Wraps a native CalteVik IStyleResourceImage object, held as a raw pointer, so managed code can
 * call its members. Each public method packs its arguments into an object array and passes them to
 * the inherited CallNative, along with the pointer, the native method name, a list of native
 * parameter type names, its own reflection MethodInfo and the expected managed and native return
 * types. It then casts the result. Every call uses the one pointer set by a constructor or by
 * SetIFReference, so the pointer must be set before any method runs; the parameterless constructor
 * leaves it null.
 */
using System;
using System.Collections.Generic;

using CalteVik;

namespace DordeNia
{
	public class CIStyleResourceImage : CWrapperHelper, IStyleResourceImage 
	{
		/// <summary>
		/// Raw pointer to the native object. Every wrapped call passes it unchanged, and nothing in
		/// this class frees it or counts references to it.
		/// </summary>
		public unsafe CalteVik.IStyleResourceImage* Reference;

		public unsafe CIStyleResourceImage() 
		{ 
      // The flag stays false only if the try body throws; in that case the finally block calls the
      // inherited Dispose(true) before the exception leaves the constructor.
      bool bSuccess = false;
		  try
		  {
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
			  // Reinterprets the handle's address as a typed pointer, with no check that it really
			  // points to an IStyleResourceImage.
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
        // Stores the pointer as given, so a null argument leaves the wrapper in the same state as
        // the parameterless constructor.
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
			// Signature lists name the native parameter types in order, and an empty list means
			// the native method takes no arguments. Each call builds a new list.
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
			// Has one entry because SetForeground takes a single color, and the type is written in
			// its native C++ form rather than as a managed type.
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
			// The managed String argument is described to the native side as char*.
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

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			// Passes the target pointer, the native method name, the parameter type list, this
			// wrapper's MethodInfo, the managed type to produce and the native return type text.
			// The returned object is then cast, so a result of another type throws
			// InvalidCastException.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CStyleResource_IStyleResource StyleResource()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "StyleResource", StyleResource1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResource_IStyleResource), "CalteVik::CSmartPtr<CalteVik::CStyleResource,CalteVik::IStyleResource>", __Args);
			return (CSmartPtr_CStyleResource_IStyleResource)__RetVal;
		}

		public virtual unsafe void SetForeground(ref CColor foregroundColor)
		{
			// The color goes into an array slot rather than being passed by reference. Slot 0 is
			// read back after the call, so whatever CallNative leaves there reaches the caller's
			// variable.
			object[] __Args = new object[] { foregroundColor };
			CallNative(Reference, "SetForeground", SetForeground2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			foregroundColor = (CColor)__Args[0];
		}

		public virtual unsafe CColor GetForeground()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetForeground", GetForeground3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CColor), "CalteVik::CColor", __Args);
			return (CColor)__RetVal;
		}

		public virtual unsafe void SetBackground(ref CColor backgroundColor)
		{
			object[] __Args = new object[] { backgroundColor };
			// Uses the same copy-back of slot 0 as SetForeground.
			CallNative(Reference, "SetBackground", SetBackground4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			backgroundColor = (CColor)__Args[0];
		}

		public virtual unsafe CColor GetBackground()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetBackground", GetBackground5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CColor), "CalteVik::CColor", __Args);
			return (CColor)__RetVal;
		}

		public virtual unsafe void SetTextureFillMode(TextureFillMode eTextureFillMode)
		{
			// Unlike the color setters, the mode is passed by value and nothing is copied back.
			object[] __Args = new object[] { eTextureFillMode };
			CallNative(Reference, "SetTextureFillMode", SetTextureFillMode6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe TextureFillMode GetTextureFillMode()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetTextureFillMode", GetTextureFillMode7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(TextureFillMode), "CalteVik::IStyleResourceImage::TextureFillMode", __Args);
			return (TextureFillMode)__RetVal;
		}

		public virtual unsafe bool SetImageData(String pImageDataId)
		{
			object[] __Args = new object[] { pImageDataId };
			object __RetVal = CallNative(Reference, "SetImageData", SetImageData8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Unboxing to bool throws NullReferenceException if CallNative returns null.
			return (bool)__RetVal;
		}

		public virtual unsafe String GetImageData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetImageData", GetImageData9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
			// A null result casts to a null String without error.
			return (String)__RetVal;
		}

		public virtual unsafe CSmartPtr_CImageData_IImageData GetSPImageData()
		{
			object[] __Args = new object[] { };
			// Makes the same kind of call as GetImageData, but asks for the CSmartPtr wrapper type
			// instead of a String.
			object __RetVal = CallNative(Reference, "GetSPImageData", GetSPImageData10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CImageData_IImageData), "CalteVik::CSmartPtr<CalteVik::CImageData,CalteVik::IImageData>", __Args);
			return (CSmartPtr_CImageData_IImageData)__RetVal;
		}
	}
}
