/*
 * Exposes a native hot-spot line to managed code through one raw pointer held in Reference, which
 * a constructor or SetIFReference sets. Every public method boxes its arguments into an object
 * array and picks the private list of native parameter type names for that method. It then passes
 * the pointer, the native method name, that list, its own MethodInfo, the managed return type and
 * the native return type name to the inherited CallNative, and casts the boxed result back.
 * Nothing in this class checks Reference before passing it on, so callers get whatever CallNative
 * does with a null or stale pointer.
 */
using System;
using System.Collections.Generic;

// CI3DHotSpotLine 
// CI3DHotSpotLine implements I3DHotSpotLine 

namespace DordeNia
{
	/// <summary>
	/// Wraps a native I3DHotSpotLine. There is no DisplayObject entry, so the numbering shifts and
	/// SetLineStyle is 2.
	/// </summary>
	public class CI3DHotSpotLine : CWrapperHelper, I3DHotSpotLine
	{
		/// <summary>
		/// Public, so code outside the class can read or overwrite it directly. Every call uses
		/// whatever pointer it holds at that moment.
		/// </summary>
		public unsafe CalteVik.I3DHotSpotLine* Reference;  // Reference to native object

		/// <summary>
		/// Starts with no native object, so a pointer has to be supplied later through
		/// SetIFReference or by assigning Reference.
		/// </summary>
		public unsafe CI3DHotSpotLine()
		{
			// If anything in the try block throws, Dispose(true) runs first and the bare throw
			// then passes the same exception on with its stack trace intact; the other two
			// constructors follow the same pattern.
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
		/// The cast is unchecked, and IntPtr.Zero gives a null Reference.
		/// </summary>
		public unsafe CI3DHotSpotLine(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DHotSpotLine*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		/// <summary>
		/// Stores the typed pointer as given, with no conversion step.
		/// </summary>
		public unsafe CI3DHotSpotLine(CalteVik.I3DHotSpotLine* Arg)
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
		/// Replaces the pointer without releasing the old one or checking m_disposed.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.I3DHotSpotLine* Arg)
		{
			Reference = Arg;
		}	

 		/// <summary>
 		/// Each _Signature helper builds a new list of native parameter type names for one method,
 		/// in the same order as that method's __Args array. The numeric suffix counts the methods
 		/// in order. An empty list means the native method takes no arguments.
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
		/// One char* entry, matching the single string that SetLineStyle puts in __Args.
		/// </summary>
		List<string> SetLineStyle2_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetLineStyle3_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Uses the shared ICoreTypes enum, the same one as in CI3DHotSpotPlane.
		/// </summary>
		List<string> SetCoordinateType4_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::ICoreTypes::CoordinateType"
			};
		}


		List<string> GetCoordinateType5_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// The X, Y and Z draw setters each take a single bool, and their getters take nothing.
		/// </summary>
		List<string> SetDrawXDir6_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawXDir7_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawYDir8_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawYDir9_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetDrawZDir10_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetDrawZDir11_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// A single bool, as for the draw-direction setters.
		/// </summary>
		List<string> SetHotSpotToWallOnly12_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetHotSpotToWallOnly13_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetGroundMarkLineStyle14_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetGroundMarkLineStyle15_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetExtendGroundMarksToAxisLabels16_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetExtendGroundMarksToAxisLabels17_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes a single int.
		/// </summary>
		List<string> SetUncoverFactor18_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		List<string> GetUncoverFactor19_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes an int, then ICoreTypes::OutsideBehaviour, not I3DCurve's enum. The getter takes
		/// only the int.
		/// </summary>
		List<string> SetOutsideBehaviour20_Signature()
		{
			return new List<string>
			{ 
				"int",
				"CalteVik::ICoreTypes::OutsideBehaviour"
			};
		}


		/// <summary>
		/// Keeps only the index, so GetOutsideBehaviour passes iIndex alone and gets the enum back
		/// as the return value instead of through __Args.
		/// </summary>
		List<string> GetOutsideBehaviour21_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		/// <summary>
		/// Takes a single int. CI3DHotSpotPlane lists the same type.
		/// </summary>
		List<string> SetHitId22_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		List<string> GetHitId23_Signature()
		{
			return new List<string>
			{ 
			};
		}

		/// <summary>
		/// Takes no arguments. The managed result type and the native template name are passed side
		/// by side. The final cast throws InvalidCastException if CallNative returns another type
		/// and yields null if it returns null.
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
		/// Setters that report a result return the native bool. Unboxing with (bool) throws
		/// NullReferenceException if CallNative returns null.
		/// </summary>
		public virtual unsafe bool SetLineStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetLineStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// Void methods pass typeof(void) and "void" and ignore any value CallNative returns.
		/// </summary>
		public virtual unsafe void SetCoordinateType(CoordinateType eCoordinateType)
		{
			object[] __Args = new object[] { eCoordinateType };
			CallNative(Reference, "SetCoordinateType", SetCoordinateType4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The unbox to CoordinateType succeeds only if the boxed result holds that enum or a value
		/// of its underlying integer type. Anything else throws InvalidCastException.
		/// </summary>
		public virtual unsafe CoordinateType GetCoordinateType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCoordinateType", GetCoordinateType5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
			return (CoordinateType)__RetVal;
		}

		public virtual unsafe void SetDrawXDir(bool bDrawXDir)
		{
			object[] __Args = new object[] { bDrawXDir };
			CallNative(Reference, "SetDrawXDir", SetDrawXDir6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetDrawXDir()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDrawXDir", GetDrawXDir7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetDrawYDir(bool bDrawYDir)
		{
			object[] __Args = new object[] { bDrawYDir };
			CallNative(Reference, "SetDrawYDir", SetDrawYDir8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetDrawYDir()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDrawYDir", GetDrawYDir9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetDrawZDir(bool bDrawZDir)
		{
			object[] __Args = new object[] { bDrawZDir };
			CallNative(Reference, "SetDrawZDir", SetDrawZDir10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetDrawZDir()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDrawZDir", GetDrawZDir11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Void, like the draw-direction setters, so there is no success flag to check.
		/// </summary>
		public virtual unsafe void SetHotSpotToWallOnly(bool bHotSpotToWallOnly)
		{
			object[] __Args = new object[] { bHotSpotToWallOnly };
			CallNative(Reference, "SetHotSpotToWallOnly", SetHotSpotToWallOnly12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetHotSpotToWallOnly()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetHotSpotToWallOnly", GetHotSpotToWallOnly13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetGroundMarkLineStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetGroundMarkLineStyle", SetGroundMarkLineStyle14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetGroundMarkLineStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetGroundMarkLineStyle", GetGroundMarkLineStyle15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetExtendGroundMarksToAxisLabels(bool bExtendGroundmarks)
		{
			object[] __Args = new object[] { bExtendGroundmarks };
			CallNative(Reference, "SetExtendGroundMarksToAxisLabels", SetExtendGroundMarksToAxisLabels16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetExtendGroundMarksToAxisLabels()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetExtendGroundMarksToAxisLabels", GetExtendGroundMarksToAxisLabels17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Unlike SetHitId, this int setter returns the native bool, so a caller can tell whether
		/// the value was taken.
		/// </summary>
		public virtual unsafe bool SetUncoverFactor(int iUncoverFactor)
		{
			object[] __Args = new object[] { iUncoverFactor };
			object __RetVal = CallNative(Reference, "SetUncoverFactor", SetUncoverFactor18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Unboxes straight to int. A null result throws NullReferenceException rather than giving
		/// zero.
		/// </summary>
		public virtual unsafe int GetUncoverFactor()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetUncoverFactor", GetUncoverFactor19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}

		/// <summary>
		/// Arguments go in index-then-behaviour order to line up with the two type names in the
		/// signature list. Reordering one side without the other would pair each value with the
		/// wrong native type.
		/// </summary>
		public virtual unsafe bool SetOutsideBehaviour(int iIndex, OutsideBehaviour eOutsideBehaviour)
		{
			object[] __Args = new object[] { iIndex, eOutsideBehaviour };
			object __RetVal = CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// iIndex is the only element of __Args, and nothing is read back from the array
		/// afterwards.
		/// </summary>
		public virtual unsafe OutsideBehaviour GetOutsideBehaviour(int iIndex)
		{
			object[] __Args = new object[] { iIndex };
			object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(OutsideBehaviour), "CalteVik::ICoreTypes::OutsideBehaviour", __Args);
			return (OutsideBehaviour)__RetVal;
		}

		/// <summary>
		/// Void, so the hit id is not confirmed by a return value; GetHitId reads it back.
		/// </summary>
		public virtual unsafe void SetHitId(int iHitId)
		{
			object[] __Args = new object[] { iHitId };
			CallNative(Reference, "SetHitId", SetHitId22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe int GetHitId()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetHitId", GetHitId23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}
	}
}
