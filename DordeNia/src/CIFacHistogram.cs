/*
 * Gives C# code access to a native histogram interface. Each wrapped method is routed through
 * CallNative with Reference, the native method name, a parameter-type list from the matching
 * private Signature method, the reflected current method, and the managed and native return types.
 * Besides the members it shares with the curve wrapper, it covers bar orientation, representation
 * mode, and bar texts, positions and orientations that are addressed by a uint index. Reference is
 * read at each call, so SetIFReference changes which native object later calls reach. Vector and
 * ref arguments travel in the object array and are copied back from it after the call.
 */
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
      				// This assignment is the last statement of the try block and marks success.
      				// Any new setup step must go above it, so that a failure in that step still
      				// triggers Dispose.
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
      				// As with the other constructors, this flag has to stay the last statement of
      				// the try block.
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
      				// Dispose runs here only if a statement placed before this assignment throws.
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
    			// There is one char* entry, matched by pId at index 0 of SetChartId's array.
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
    			// There is one bool entry, for the single boxed bool that SetVisible passes.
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
    			// The entry uses the same native drag-mode enum as the curve wrapper, here for
    			// SetHistogramDragMode.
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
    			// The native int entry matches the boxed C# int that SetStyleIndex places at index
    			// 0.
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
    			// There is one entry for the single FacBarOrientation value of SetBarOrientation.
    			// GetBarOrientation14 is empty because the getter returns the value.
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
    			// There is one entry for SetRepresentationMode, recorded by its fully qualified
    			// native enum name.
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
    			// This second entry is the full vector type. Its position must stay at index 1 to
    			// match vect in the argument arrays of SetBarTexts and GetBarTexts.
    			Signature.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetBarTexts20_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// The getter takes the same two parameters as SetBarTexts19, so its list matches
    			// that one entry for entry.
    			Signature.Add("unsigned int");
    			// The getter fills the vector passed to it and does not return one, so the vector
    			// appears here as a parameter and not as a return type.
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
    			// Index 0 is the uint that the position getter also takes first.
    			Signature.Add("unsigned int");
    			// Although the native element type is an enum, the managed side carries these
    			// positions as a List<int>.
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
    			// The orientation getter takes the uint index plus a slot for the orientation,
    			// which is why this list is not empty.
    			Signature.Add("unsigned int");
    			// This entry corresponds to the ref eBarTextOrientation argument, which the
    			// wrapper reads back from index 1.
    			Signature.Add("CalteVik::IFacadeTypes::FacBarTextOrientation");
    			return Signature;
    		}
    		private System.Collections.Generic.List<string> GetSPHistogram25_Signature()
    		{
    			System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
    			// This getter and the two lists after it take no parameters. These calls differ
    			// only in native name and return type.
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

    		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
    		{
    			object[] __Args = new object[] { };
    			// The cast succeeds only for null or a CSmartPtr_CBaseObject_IBaseObject instance.
    			// Any other object makes it throw InvalidCastException.
    			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
    			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
    		}

    		public virtual unsafe IFacData Data()
    		{
    			object[] __Args = new object[] { };
    			// CallNative is asked for the concrete CIFacData wrapper, but the result is handed
    			// back as the IFacData interface.
    			object __RetVal = CallNative(Reference, "Data", Data1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacData), "CalteVik::IFacData*", __Args);
    			return (IFacData)__RetVal;
    		}

    		public virtual unsafe bool SetChartId(string pId)
    		{
    			object[] __Args = new object[] { pId };
    			// pId goes in unchanged, null included. Unboxing a null result to bool throws
    			// NullReferenceException.
    			object __RetVal = CallNative(Reference, "SetChartId", SetChartId2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe string GetChartId()
    		{
    			object[] __Args = new object[] { };
    			// The result is requested as a string with native return text char*. The cast lets
    			// a null result through unchanged.
    			object __RetVal = CallNative(Reference, "GetChartId", GetChartId3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    			return (string)__RetVal;
    		}

    		public virtual unsafe void SetVisible(bool bVisible)
    		{
    			object[] __Args = new object[] { bVisible };
    			// Because this is a void call with a by-value argument, nothing is read back from
    			// __Args.
    			CallNative(Reference, "SetVisible", SetVisible4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    		}

    		public virtual unsafe bool GetVisible()
    		{
    			object[] __Args = new object[] { };
    			// The shape matches IsVisible below, but the native name differs, so each call
    			// reaches its own native method.
    			object __RetVal = CallNative(Reference, "GetVisible", GetVisible5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe bool IsVisible()
    		{
    			object[] __Args = new object[] { };
    			object __RetVal = CallNative(Reference, "IsVisible", IsVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe void SetLegendTitle(ref string wsLegendTitle)
    		{
    			object[] __Args = new object[] { wsLegendTitle };
    			// Whatever element 0 holds after the call becomes the caller's string. A
    			// non-string there throws InvalidCastException.
    			CallNative(Reference, "SetLegendTitle", SetLegendTitle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    			wsLegendTitle = (string)__Args[0];
    		}

    		public virtual unsafe string GetLegendTitle()
    		{
    			object[] __Args = new object[] { };
    			// The getter has no parameters, which matches the empty GetLegendTitle8 list.
    			object __RetVal = CallNative(Reference, "GetLegendTitle", GetLegendTitle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
    			return (string)__RetVal;
    		}

    		public virtual unsafe void SetHistogramDragMode(FacDragMode eFacDragMode)
    		{
    			object[] __Args = new object[] { eFacDragMode };
    			// This is the histogram counterpart of the curve's drag-mode setter: a void call
    			// with the mode at index 0.
    			CallNative(Reference, "SetHistogramDragMode", SetHistogramDragMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    		}

    		public virtual unsafe FacDragMode GetHistogramDragMode()
    		{
    			object[] __Args = new object[] { };
    			object __RetVal = CallNative(Reference, "GetHistogramDragMode", GetHistogramDragMode10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacDragMode), "CalteVik::IFacadeTypes::FacDragMode", __Args);
    			// Unboxing to FacDragMode needs a non-null boxed enum result from CallNative.
    			return (FacDragMode)__RetVal;
    		}

    		public virtual unsafe bool SetStyleIndex(int iStyleIndex)
    		{
    			object[] __Args = new object[] { iStyleIndex };
    			// For example, SetStyleIndex(5) builds the array {5} and returns the unboxed bool.
    			object __RetVal = CallNative(Reference, "SetStyleIndex", SetStyleIndex11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe int GetStyleIndex()
    		{
    			object[] __Args = new object[] { };
    			object __RetVal = CallNative(Reference, "GetStyleIndex", GetStyleIndex12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
    			// The result must be a boxed int exactly. Any other boxed integer type throws
    			// InvalidCastException.
    			return (int)__RetVal;
    		}

    		public virtual unsafe bool SetBarOrientation(FacBarOrientation eBarOrientation)
    		{
    			object[] __Args = new object[] { eBarOrientation };
    			// The bar orientation travels at index 0, and the bool result is unboxed.
    			object __RetVal = CallNative(Reference, "SetBarOrientation", SetBarOrientation13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe FacBarOrientation GetBarOrientation()
    		{
    			object[] __Args = new object[] { };
    			// The getter has no parameters. The return type is given both as the managed enum
    			// and by its native qualified name.
    			object __RetVal = CallNative(Reference, "GetBarOrientation", GetBarOrientation14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacBarOrientation), "CalteVik::IFacadeTypes::FacBarOrientation", __Args);
    			return (FacBarOrientation)__RetVal;
    		}

    		public virtual unsafe bool SetRepresentationMode(FacRepresentationMode eRepresentationMode)
    		{
    			object[] __Args = new object[] { eRepresentationMode };
    			// The representation mode is the single argument, described by
    			// SetRepresentationMode15.
    			object __RetVal = CallNative(Reference, "SetRepresentationMode", SetRepresentationMode15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe FacRepresentationMode GetRepresentationMode()
    		{
    			object[] __Args = new object[] { };
    			// A null result would throw NullReferenceException when unboxed to
    			// FacRepresentationMode.
    			object __RetVal = CallNative(Reference, "GetRepresentationMode", GetRepresentationMode16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacRepresentationMode), "CalteVik::IFacadeTypes::FacRepresentationMode", __Args);
    			return (FacRepresentationMode)__RetVal;
    		}

    		public virtual unsafe bool SetBarTextGroupsCount(uint uBarTextGroupsCount)
    		{
    			object[] __Args = new object[] { uBarTextGroupsCount };
    			// The uint is boxed as a uint at index 0, which matches the "unsigned int" entry.
    			object __RetVal = CallNative(Reference, "SetBarTextGroupsCount", SetBarTextGroupsCount17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe uint GetBarTextGroupsCount()
    		{
    			object[] __Args = new object[] { };
    			object __RetVal = CallNative(Reference, "GetBarTextGroupsCount", GetBarTextGroupsCount18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
    			// Unboxing needs a boxed uint exactly. A boxed int would throw
    			// InvalidCastException, even for a value such as 3.
    			return (uint)__RetVal;
    		}

    		public virtual unsafe bool SetBarTexts(uint uIndex, ref System.Collections.Generic.List<string> vect)
    		{
    			// The array holds the index and the list reference itself, and a null vect is
    			// passed as null.
    			object[] __Args = new object[] { uIndex, vect };
    			object __RetVal = CallNative(Reference, "SetBarTexts", SetBarTexts19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			// If CallNative places a different list at index 1, the caller's variable now
    			// refers to that list. If the same list stays there, any in-place changes show
    			// through it.
    			vect = (System.Collections.Generic.List<string>)__Args[1];
    			return (bool)__RetVal;
    		}

    		public virtual unsafe bool GetBarTexts(uint uIndex, ref System.Collections.Generic.List<string> vect)
    		{
    			// The same two-slot array layout as SetBarTexts is used: the uint index at slot 0
    			// and the list at slot 1.
    			object[] __Args = new object[] { uIndex, vect };
    			object __RetVal = CallNative(Reference, "GetBarTexts", GetBarTexts20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			// For example, after GetBarTexts(2, ref v), v is whatever list sits in __Args[1],
    			// either the original one or a list that CallNative put there.
    			vect = (System.Collections.Generic.List<string>)__Args[1];
    			return (bool)__RetVal;
    		}

    		public virtual unsafe bool SetBarTextPositions(uint uIndex, ref System.Collections.Generic.List<int> vect)
    		{
    			// The positions travel as a List<int> in slot 1, while the native side expects a
    			// vector of FacBarTextPosition.
    			object[] __Args = new object[] { uIndex, vect };
    			object __RetVal = CallNative(Reference, "SetBarTextPositions", SetBarTextPositions21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			// A value in slot 1 that is neither null nor a List<int> throws
    			// InvalidCastException when copied back.
    			vect = (System.Collections.Generic.List<int>)__Args[1];
    			return (bool)__RetVal;
    		}

    		public virtual unsafe bool GetBarTextPositions(uint uIndex, ref System.Collections.Generic.List<int> vect)
    		{
    			object[] __Args = new object[] { uIndex, vect };
    			// The getter uses the same index-and-list layout, and the list in slot 1 is read
    			// back into vect.
    			object __RetVal = CallNative(Reference, "GetBarTextPositions", GetBarTextPositions22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			vect = (System.Collections.Generic.List<int>)__Args[1];
    			return (bool)__RetVal;
    		}

    		public virtual unsafe bool SetBarTextOrientation(uint uIndex, FacBarTextOrientation eBarTextOrientation)
    		{
    			// Both arguments are passed by value, so unlike the getter nothing is copied back
    			// afterwards.
    			object[] __Args = new object[] { uIndex, eBarTextOrientation };
    			object __RetVal = CallNative(Reference, "SetBarTextOrientation", SetBarTextOrientation23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			return (bool)__RetVal;
    		}

    		public virtual unsafe bool GetBarTextOrientation(uint uIndex, ref FacBarTextOrientation eBarTextOrientation)
    		{
    			// The caller's current orientation goes into slot 1 as the starting value and is
    			// then overwritten from that slot.
    			object[] __Args = new object[] { uIndex, eBarTextOrientation };
    			object __RetVal = CallNative(Reference, "GetBarTextOrientation", GetBarTextOrientation24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
    			// Only slot 1 is read back, because uIndex is a by-value input. The element must
    			// unbox to FacBarTextOrientation.
    			eBarTextOrientation = (FacBarTextOrientation)__Args[1];
    			return (bool)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CHistogram_IHistogram GetSPHistogram()
    		{
    			object[] __Args = new object[] { };
    			// The result is requested as the histogram smart-pointer wrapper that pairs with
    			// the native CSmartPtr text. A null result stays null.
    			object __RetVal = CallNative(Reference, "GetSPHistogram", GetSPHistogram25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHistogram_IHistogram), "CalteVik::CSmartPtr<CalteVik::CHistogram,CalteVik::IHistogram>", __Args);
    			return (CSmartPtr_CHistogram_IHistogram)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPLineStyleTable()
    		{
    			object[] __Args = new object[] { };
    			// This call and GetSPFillStyleTable return the same wrapper type and differ only
    			// in native name.
    			object __RetVal = CallNative(Reference, "GetSPLineStyleTable", GetSPLineStyleTable26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResourceTable_IStyleResourceTable), "CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>", __Args);
    			return (CSmartPtr_CStyleResourceTable_IStyleResourceTable)__RetVal;
    		}

    		public virtual unsafe CSmartPtr_CStyleResourceTable_IStyleResourceTable GetSPFillStyleTable()
    		{
    			object[] __Args = new object[] { };
    			// This is the last wrapped call. It has an empty parameter list and the same
    			// CStyleResourceTable return type as GetSPLineStyleTable.
    			object __RetVal = CallNative(Reference, "GetSPFillStyleTable", GetSPFillStyleTable27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CStyleResourceTable_IStyleResourceTable), "CalteVik::CSmartPtr<CalteVik::CStyleResourceTable,CalteVik::IStyleResourceTable>", __Args);
    			return (CSmartPtr_CStyleResourceTable_IStyleResourceTable)__RetVal;
    		}
	}
}
