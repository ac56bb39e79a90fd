/*
 * Gives C# code access to a native curve interface. Each wrapped method passes its arguments to
 * CallNative as an object array, along with Reference, the native method name, a parameter-type
 * list from the matching private Signature method, the reflected current method, and the managed
 * and native return types. It then casts whatever comes back. Reference is read at every call, so
 * the pointer stored by a constructor or by SetIFReference decides which native object each later
 * call reaches. Methods with ref parameters copy their array elements back to the caller once
 * CallNative returns.
 */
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
      				// This assignment is the last statement of the try block and marks success.
      				// Any new setup step belongs above it, so that a failure in that step still
      				// reaches the Dispose call in the finally block.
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
      				// As in the parameterless constructor, this flag must stay the last statement
      				// of the try block for the finally check to mean anything.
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
      				// This assignment cannot fail after a plain pointer copy, so Dispose runs here
      				// only if a statement added before it throws.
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
    			// SetChartId has a single parameter, passed as a managed string that the native
    			// side types as char*. This list and SetChartId's argument array must stay the
    			// same length and in the same order.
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
    			// There is one bool entry, paired with the single boxed bool in SetVisible's
    			// argument array.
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
    			// The enum is recorded by its fully qualified native name, while SetCurveDragMode
    			// places the managed FacDragMode value at index 0 of its array.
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
    			// The C# int that SetStyleIndex boxes lines up with this native int entry.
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
    			// Only the setter carries the coordinate type as a parameter. GetAxisTypes returns
    			// it instead, so GetAxisTypes16 stays empty.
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
    			// Entries 0 and 1 pair with the first and second ref arguments of the
    			// two-parameter GetScaleTypes overload, which uses this list and not
    			// GetScaleTypes18.
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			Signature.Add("CalteVik::IFacadeTypes::FacScaleType");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> SetIllustration20_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// There is one entry for the single FacIllustration value of SetIllustration.
    			// GetIllustration21 stays empty because the getter returns the value.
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
    			// There is one entry for SetBufferMode's FacBufferMode argument, the only
    			// buffer-related parameter in this class.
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
    			// This getter and the five GetSP lists after it take no parameters. These calls
    			// differ only in native name and return type, and three of them share the
    			// CStyleResourceTable return type.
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

    		/// <summary>
    		/// The cast succeeds only when CallNative returns null or an instance of
    		/// CSmartPtr_CBaseObject_IBaseObject. Any other object makes the cast throw
    		/// InvalidCastException.
    		/// </summary>
    		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    		{
    			object[] __Args = new object[] { };
    			// The managed type and the native CSmartPtr text describe the same smart-pointer
    			// pair, and the empty BaseObject0 list marks a call with no parameters.
    			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
    			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    		}

    		public virtual unsafe IFacData Data()
    		{
    			object[] __Args = new object[] { };
    			// CallNative is asked for the concrete CIFacData wrapper and the native type
    			// IFacData*, but the method hands the result back as the IFacData interface. A
    			// null result stays null.
    			object __RetVal = CallNative(Reference, "Data", Data1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacData), "CalteVik::IFacData*", __Args);
    			return (IFacData)__RetVal;
    		}

    		public virtual unsafe bool SetChartId(string pId)
    		{
    			object[] __Args = new object[] { pId };
    			// pId is placed in the array as it is, null included. Unboxing the result to bool
    			// throws NullReferenceException if CallNative returns null.
    			object __RetVal = CallNative(Reference, "SetChartId", SetChartId2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe string GetChartId()
    		{
    			object[] __Args = new object[] { };
    			// The result is requested as typeof(string) with native return text char*. The
    			// cast lets a null result through unchanged.
    			object __RetVal = CallNative(Reference, "GetChartId", GetChartId3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    			return (string)__RetVal;
    		}

    		public virtual unsafe void SetVisible(bool bVisible)
    		{
    			object[] __Args = new object[] { bVisible };
    			// With typeof(void) and "void", any return value is discarded. Because bVisible is
    			// passed by value, nothing is read back from __Args.
    			CallNative(Reference, "SetVisible", SetVisible4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    		}

    		public virtual unsafe bool GetVisible()
    		{
    			object[] __Args = new object[] { };
    			// GetVisible and IsVisible share the same shape but call different native names,
    			// so each maps to its own native method.
    			object __RetVal = CallNative(Reference, "GetVisible", GetVisible5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe bool IsVisible()
    		{
    			object[] __Args = new object[] { };
    			// As in GetVisible, the boxed result must be a bool. A value of any other type
    			// throws InvalidCastException on unboxing.
    			object __RetVal = CallNative(Reference, "IsVisible", IsVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe void SetLegendTitle(ref string wsLegendTitle)
    		{
    			// The title goes in as element 0, and SetLegendTitle7 records that slot as a wide
    			// string. The ref parameter lets the call hand a value back through the same slot.
    			object[] __Args = new object[] { wsLegendTitle };
    			CallNative(Reference, "SetLegendTitle", SetLegendTitle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    			// If CallNative leaves element 0 untouched, the caller gets its own string back. A
    			// non-string there throws InvalidCastException, and null gives the caller null.
    			wsLegendTitle = (string)__Args[0];
    		}

    		public virtual unsafe string GetLegendTitle()
    		{
    			object[] __Args = new object[] { };
    			// The getter has no parameters, which matches the empty GetLegendTitle8 list. The
    			// result is asked for as a string with native return text char*.
    			object __RetVal = CallNative(Reference, "GetLegendTitle", GetLegendTitle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    			return (string)__RetVal;
    		}

    		public virtual unsafe void SetCurveDragMode(FacDragMode eFacDragMode)
    		{
    			object[] __Args = new object[] { eFacDragMode };
    			// The drag mode is boxed as a FacDragMode at index 0. Since this is a void call,
    			// nothing is read back.
    			CallNative(Reference, "SetCurveDragMode", SetCurveDragMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    		}

    		public virtual unsafe FacDragMode GetCurveDragMode()
    		{
    			object[] __Args = new object[] { };
    			// The return type is named both as the managed FacDragMode and by its native
    			// qualified name. A null result would throw NullReferenceException on unboxing.
    			object __RetVal = CallNative(Reference, "GetCurveDragMode", GetCurveDragMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacDragMode), "CalteVik::IFacadeTypes::FacDragMode", __Args);
    			return (FacDragMode)__RetVal;
    		}

    		public virtual unsafe bool SetStyleIndex(int iStyleIndex)
    		{
    			object[] __Args = new object[] { iStyleIndex };
    			// For example, SetStyleIndex(3) builds the array {3} as a boxed int and returns
    			// the unboxed bool result.
    			object __RetVal = CallNative(Reference, "SetStyleIndex", SetStyleIndex11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe int GetStyleIndex()
    		{
    			object[] __Args = new object[] { };
    			// Unboxing needs a boxed int exactly. A boxed long or short would throw
    			// InvalidCastException even when the value fits.
    			object __RetVal = CallNative(Reference, "GetStyleIndex", GetStyleIndex12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
    			return (int)__RetVal;
    		}

    		public virtual unsafe bool SetCurveDrawMode(FacCurveDrawMode eCurveDrawMode)
    		{
    			object[] __Args = new object[] { eCurveDrawMode };
    			// The draw mode travels in index 0, and the bool result is unboxed.
    			// SetCurveDrawMode13 holds the matching native enum name.
    			object __RetVal = CallNative(Reference, "SetCurveDrawMode", SetCurveDrawMode13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe FacCurveDrawMode GetCurveDrawMode()
    		{
    			object[] __Args = new object[] { };
    			// This mirrors GetCurveDragMode. The same enum type appears twice, once as typeof
    			// and once as its native name, to describe the return value.
    			object __RetVal = CallNative(Reference, "GetCurveDrawMode", GetCurveDrawMode14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacCurveDrawMode), "CalteVik::IFacadeTypes::FacCurveDrawMode", __Args);
    			return (FacCurveDrawMode)__RetVal;
    		}

    		public virtual unsafe bool SetAxisTypes(FacCoordinateType eCoordinateType)
    		{
    			object[] __Args = new object[] { eCoordinateType };
    			// Only one coordinate type is passed here, whereas SetScaleTypes takes three
    			// separate values.
    			object __RetVal = CallNative(Reference, "SetAxisTypes", SetAxisTypes15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe FacCoordinateType GetAxisTypes()
    		{
    			object[] __Args = new object[] { };
    			// The getter returns the coordinate type directly and has no parameters, unlike
    			// the GetScaleTypes overloads, which return through ref arguments.
    			object __RetVal = CallNative(Reference, "GetAxisTypes", GetAxisTypes16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacCoordinateType), "CalteVik::IFacadeTypes::FacCoordinateType", __Args);
    			return (FacCoordinateType)__RetVal;
    		}

    		public virtual unsafe bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1, FacScaleType eFacScaleType2)
    		{
    			// Array order is the native parameter order: eFacScaleType0 goes to index 0,
    			// eFacScaleType1 to index 1 and eFacScaleType2 to index 2, matching the three
    			// entries of SetScaleTypes17.
    			object[] __Args = new object[] { eFacScaleType0, eFacScaleType1, eFacScaleType2 };
    			object __RetVal = CallNative(Reference, "SetScaleTypes", SetScaleTypes17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		/// <summary>
    		/// This two-value overload uses GetScaleTypes19, while the three-value overload below
    		/// uses GetScaleTypes18, so the numbers in the Signature names do not follow the order
    		/// of declaration.
    		/// </summary>
    		public virtual unsafe void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1)
    		{
    			// The current values of both ref variables go in as the starting array contents,
    			// so each slot serves as both input and output.
    			object[] __Args = new object[] { eFacScaleType0, eFacScaleType1 };
    			// Both overloads pass the same native name. Only the signature list and the
    			// reflected method from GetCurrentMethod tell CallNative which overload is
    			// calling.
    			CallNative(Reference, "GetScaleTypes", GetScaleTypes19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    			// For example, if __Args holds {A, B} after the call, eFacScaleType0 becomes A and
    			// eFacScaleType1 becomes B. Elements left unchanged give the caller its inputs
    			// back.
    			eFacScaleType0 = (FacScaleType)__Args[0]; eFacScaleType1 = (FacScaleType)__Args[1];
    		}

    		public virtual unsafe void GetScaleTypes(ref FacScaleType eXFacScaleType, ref FacScaleType eYFacScaleType, ref FacScaleType eY2FacScaleType)
    		{
    			// Three slots in X, Y, Y2 order match the three entries of GetScaleTypes18.
    			object[] __Args = new object[] { eXFacScaleType, eYFacScaleType, eY2FacScaleType };
    			CallNative(Reference, "GetScaleTypes", GetScaleTypes18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    			// Index 0 is copied to eXFacScaleType, index 1 to eYFacScaleType and index 2 to
    			// eY2FacScaleType. Each element must unbox to FacScaleType.
    			eXFacScaleType = (FacScaleType)__Args[0]; eYFacScaleType = (FacScaleType)__Args[1]; eY2FacScaleType = (FacScaleType)__Args[2];
    		}

    		public virtual unsafe bool SetIllustration(FacIllustration eIllustration)
    		{
    			object[] __Args = new object[] { eIllustration };
    			// The illustration value travels at index 0, and the bool result is unboxed and
    			// returned.
    			object __RetVal = CallNative(Reference, "SetIllustration", SetIllustration20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe FacIllustration GetIllustration()
    		{
    			object[] __Args = new object[] { };
    			// The getter has no parameters. The return type is given both as the managed
    			// FacIllustration and by its native qualified name.
    			object __RetVal = CallNative(Reference, "GetIllustration", GetIllustration21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacIllustration), "CalteVik::IFacadeTypes::FacIllustration", __Args);
    			return (FacIllustration)__RetVal;
    		}

    		public virtual unsafe void SetBufferMode(FacBufferMode eBufferMode)
    		{
    			object[] __Args = new object[] { eBufferMode };
    			// This is a void call, so the buffer mode is only sent and nothing comes back
    			// through __Args.
    			CallNative(Reference, "SetBufferMode", SetBufferMode22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    		}

    		public virtual unsafe FacBufferMode GetBufferMode()
    		{
    			object[] __Args = new object[] { };
    			// A null result from CallNative would throw NullReferenceException when unboxed to
    			// FacBufferMode.
    			object __RetVal = CallNative(Reference, "GetBufferMode", GetBufferMode23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacBufferMode), "CalteVik::IFacadeTypes::FacBufferMode", __Args);
    			return (FacBufferMode)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CCurveCartesian_ICurveCartesian GetSPCurveCartesian()
    		{
    			object[] __Args = new object[] { };
    			// The managed type names the smart-pointer wrapper that pairs with the native
    			// CSmartPtr text. A null result passes through the reference-type cast as null.
    			object __RetVal = CallNative(Reference, "GetSPCurveCartesian", GetSPCurveCartesian24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCurveCartesian_ICurveCartesian), "CalteVik::CSmartPtr<CalteVik::CCurveCartesian,CalteVik::ICurveCartesian>", __Args);
    			return (CSmartPtr_CCurveCartesian_ICurveCartesian)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CBufferDisplayObject_IBufferDisplayObject GetSPBufferDisplayObject()
    		{
    			object[] __Args = new object[] { };
    			// The shape is the same as GetSPCurveCartesian, with the buffer display object
    			// wrapper as the return type.
    			object __RetVal = CallNative(Reference, "GetSPBufferDisplayObject", GetSPBufferDisplayObject25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBufferDisplayObject_IBufferDisplayObject), "CalteVik::CSmartPtr<CalteVik::CBufferDisplayObject,CalteVik::IBufferDisplayObject>", __Args);
    			return (CSmartPtr_CBufferDisplayObject_IBufferDisplayObject)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CColorPalette_IColorPalette GetSPColorPalette()
    		{
    			object[] __Args = new object[] { };
    			// The call has no arguments, and the color palette wrapper type is both requested
    			// and returned.
    			object __RetVal = CallNative(Reference, "GetSPColorPalette", GetSPColorPalette26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CColorPalette_IColorPalette), "CalteVik::CSmartPtr<CalteVik::CColorPalette,CalteVik::IColorPalette>", __Args);
    			return (CSmartPtr_CColorPalette_IColorPalette)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPLineStyleTable()
    		{
    			object[] __Args = new object[] { };
    			// This call and the two after it request the same CStyleResourceTable wrapper
    			// type. Only the native method name tells them apart.
    			object __RetVal = CallNative(Reference, "GetSPLineStyleTable", GetSPLineStyleTable27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResourceTable_IStyleResourceTable), "CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>", __Args);
    			return (CSmartPtr_CStyleResourceTable_IStyleResourceTable)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPSymbolLineStyleTable()
    		{
    			object[] __Args = new object[] { };
    			// This is the same return type as GetSPLineStyleTable, reached through the native
    			// name GetSPSymbolLineStyleTable.
    			object __RetVal = CallNative(Reference, "GetSPSymbolLineStyleTable", GetSPSymbolLineStyleTable28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResourceTable_IStyleResourceTable), "CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>", __Args);
    			return (CSmartPtr_CStyleResourceTable_IStyleResourceTable)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPSymbolFillStyleTable()
    		{
    			object[] __Args = new object[] { };
    			// This is the last of the three style-table getters, and it uses the native name
    			// GetSPSymbolFillStyleTable with an empty parameter list.
    			object __RetVal = CallNative(Reference, "GetSPSymbolFillStyleTable", GetSPSymbolFillStyleTable29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResourceTable_IStyleResourceTable), "CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>", __Args);
    			return (CSmartPtr_CStyleResourceTable_IStyleResourceTable)__RetVal;
    		}
	}
}
