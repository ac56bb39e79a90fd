/*
 * Wraps a raw pointer to a native CalteVik.I3DAxisLabel and exposes four parameterless accessors.
 * Each accessor forwards to the inherited CallNative with the stored Reference, the native member
 * name, its signature list, its own MethodInfo and the managed and native return types, then casts
 * the result to the matching smart-pointer wrapper. A pointer must be placed in Reference by a
 * constructor or SetIFReference before any accessor runs, because every call passes Reference
 * unchanged.
 */
using System;
using System.Collections.Generic;

// CI3DAxisLabel 
// CI3DAxisLabel implements I3DAxisLabel 

namespace DordeNia
{
	/// <summary>
	/// Same pointer-wrapper pattern as CI3DShapeGeometrical. Every signature here is empty.
	/// </summary>
	public class CI3DAxisLabel : CWrapperHelper, I3DAxisLabel
	{
		public unsafe CalteVik.I3DAxisLabel* Reference;  // Reference to native object

		public unsafe CI3DAxisLabel()
		{
			try
			{
				Reference = null;
			}
			catch
			{ 
				// Dispose(true) runs on the partly built object before the exception goes on to
				// the caller. Assigning null cannot throw, so this path is not reached from this
				// constructor.
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
		
		/// <summary>
		/// The cast is unchecked. IntPtr.Zero leaves Reference null.
		/// </summary>
		public unsafe CI3DAxisLabel(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DAxisLabel*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		/// <summary>
		/// Stores Arg with no null check and no copy of the native object, so that object must stay
		/// valid while this wrapper uses it.
		/// </summary>
		public unsafe CI3DAxisLabel(CalteVik.I3DAxisLabel* Arg)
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
		public unsafe void SetIFReference(CalteVik.I3DAxisLabel* Arg)
		{
			Reference = Arg;
		}	

 		/// <summary>
 		/// An empty list means the native method takes no parameters.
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


		List<string> AxisLabel3_Signature()
		{
			return new List<string>
			{ 
			};
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			// The return is cast on the next line, so CallNative must hand back an object of that
			// wrapper type or null. Any other type throws InvalidCastException.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
			return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
		}

		public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
			return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CAxisLabel_IAxisLabel AxisLabel()
		{
			object[] __Args = new object[] { };
			// Same forwarding as BaseObject. Only the member name, the signature method and the
			// return types differ.
			object __RetVal = CallNative(Reference, "AxisLabel", AxisLabel3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAxisLabel_IAxisLabel), "CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>", __Args);
			return (CSmartPtr_CAxisLabel_IAxisLabel)__RetVal;
		}
	}
}
