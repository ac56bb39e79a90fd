/*
 * Exposes a native I3DHotSpotPlane to managed code by sending every interface call through the
 * inherited CallNative helper. Each public method boxes its arguments into an object array. It
 * passes CallNative the stored Reference pointer, the native method name, a parameter-type list
 * from the matching private *_Signature method, its own MethodInfo, and the managed and C++
 * spellings of the return type. It then casts what comes back. Reference is set by a constructor
 * or by SetIFReference, and it is passed on with no null check.
 */
using System;
using System.Collections.Generic;

// CI3DHotSpotPlane 
// CI3DHotSpotPlane implements I3DHotSpotPlane 

namespace DordeNia
{
	/// <summary>
	/// Wraps a native I3DHotSpotPlane through a raw pointer that this class never frees.
	/// </summary>
	public class CI3DHotSpotPlane : CWrapperHelper, I3DHotSpotPlane
	{
		/// <summary>
		/// Public so that callers and SetIFReference can rebind it. Every wrapper call reads the
		/// field fresh, so a new pointer takes effect on the next call.
		/// </summary>
		public unsafe CalteVik.I3DHotSpotPlane* Reference;  // Reference to native object

		/// <summary>
		/// Starts with a null Reference, to be bound later through SetIFReference.
		/// </summary>
		public unsafe CI3DHotSpotPlane()
		{
			try
			{
				Reference = null;
			}
			catch
			{ 
				// Construction has failed, and no caller will ever hold this half-built object, so
				// it is disposed here. The bare throw then keeps the original stack trace.
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
		
		/// <summary>
		/// The cast is unchecked. IntPtr.Zero leaves Reference null.
		/// </summary>
		public unsafe CI3DHotSpotPlane(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DHotSpotPlane*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		/// <summary>
		/// Binds straight to an existing native pointer, stored as given. A null Arg is accepted
		/// and gives the unbound state.
		/// </summary>
		public unsafe CI3DHotSpotPlane(CalteVik.I3DHotSpotPlane* Arg)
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
		public unsafe void SetIFReference(CalteVik.I3DHotSpotPlane* Arg)
		{
			Reference = Arg;
		}	

 		/// <summary>
 		/// Signature lists give the native parameter types as C++ spellings, in order. An empty
 		/// list, as here, marks a parameterless method. The number after each name counts from 0 to
 		/// 15 across the class.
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


		/// <summary>
		/// There is no DisplayObject entry, so the style methods start at index 2.
		/// </summary>
		List<string> SetFillStyle2_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetFillStyle3_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetEdgeLineStyle4_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetEdgeLineStyle5_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Uses the same ICoreTypes enum as CI3DHotSpotLine.
		/// </summary>
		List<string> SetCoordinateType6_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::ICoreTypes::CoordinateType"
			};
		}


		List<string> GetCoordinateType7_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawXDir8_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawXDir9_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawYDir10_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawYDir11_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawZDir12_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawZDir13_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes a single int, as SetHitId22 in CI3DHotSpotLine does.
		/// </summary>
		List<string> SetHitId14_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		List<string> GetHitId15_Signature()
		{
			return new List<string>
			{ 
			};
		}

		/// <summary>
		/// Each call builds a new signature list and a new argument array, so no state is shared
		/// between calls. The cast throws if CallNative returns an object of another type.
		/// </summary>
		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
			return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
		}

		/// <summary>
		/// pStyleId goes into the array unchanged and lines up with the char* entry of
		/// SetFillStyle2_Signature. The result is unboxed to bool, so a null result would throw
		/// here rather than read as false.
		/// </summary>
		public virtual unsafe bool SetFillStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetFillStyle", SetFillStyle2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// A cast to string lets null through, so a null from CallNative reaches the caller as
		/// null. The bool and int getters would throw in that case.
		/// </summary>
		public virtual unsafe string GetFillStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetEdgeLineStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetEdgeLineStyle", SetEdgeLineStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetEdgeLineStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetEdgeLineStyle", GetEdgeLineStyle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// Void methods pass typeof(void) and "void", and they ignore whatever CallNative returns.
		/// </summary>
		public virtual unsafe void SetCoordinateType(CoordinateType eCoordinateType)
		{
			object[] __Args = new object[] { eCoordinateType };
			CallNative(Reference, "SetCoordinateType", SetCoordinateType6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The result is unboxed to the managed CoordinateType. The native spelling passed with it
		/// is the same ICoreTypes enum text used in SetCoordinateType6_Signature.
		/// </summary>
		public virtual unsafe CoordinateType GetCoordinateType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCoordinateType", GetCoordinateType7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
			return (CoordinateType)__RetVal;
		}

		public virtual unsafe void SetDrawXDir(bool bDrawXDir)
		{
			object[] __Args = new object[] { bDrawXDir };
			CallNative(Reference, "SetDrawXDir", SetDrawXDir8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetDrawXDir()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDrawXDir", GetDrawXDir9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetDrawYDir(bool bDrawYDir)
		{
			object[] __Args = new object[] { bDrawYDir };
			CallNative(Reference, "SetDrawYDir", SetDrawYDir10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetDrawYDir()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDrawYDir", GetDrawYDir11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetDrawZDir(bool bDrawZDir)
		{
			object[] __Args = new object[] { bDrawZDir };
			CallNative(Reference, "SetDrawZDir", SetDrawZDir12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetDrawZDir()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDrawZDir", GetDrawZDir13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// iHitId is boxed as an int and lines up with the single int entry of
		/// SetHitId14_Signature. Any value, negative ones included, is passed on without a range
		/// check.
		/// </summary>
		public virtual unsafe void SetHitId(int iHitId)
		{
			object[] __Args = new object[] { iHitId };
			CallNative(Reference, "SetHitId", SetHitId14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Unboxing needs a boxed int exactly, so a boxed long or uint from CallNative would make
		/// this cast throw.
		/// </summary>
		public virtual unsafe int GetHitId()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetHitId", GetHitId15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}
	}
}
