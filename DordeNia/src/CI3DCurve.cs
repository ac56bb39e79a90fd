/*
 * Wraps a native 3D curve held in the raw Reference pointer and forwards each operation through
 * the inherited CallNative. Every forwarding method boxes its arguments into an object array. It
 * then hands CallNative the native method name, a signature list from the matching numbered
 * helper, its own MethodInfo, and the managed and native return types, and casts the result back.
 * Methods with ref parameters copy the caller's values into the array before the call and read
 * them back afterwards, so whatever the call writes into the array reaches the caller.
 */
using System;
using System.Collections.Generic;

// CI3DCurve 
// CI3DCurve implements I3DCurve 

namespace DordeNia
{
	/// <summary>
	/// Wraps a native I3DCurve through a raw pointer. Nothing here frees it, so ownership stays
	/// native.
	/// </summary>
	public class CI3DCurve : CWrapperHelper, I3DCurve
	{
		/// <summary>
		/// Every forwarding method reads this unchanged. It is null after the parameterless
		/// constructor until SetIFReference supplies a pointer.
		/// </summary>
		public unsafe CalteVik.I3DCurve* Reference;  // Reference to native object

		public unsafe CI3DCurve()
		{
			// Assigning null cannot throw, so the catch block is not entered from this
			// constructor.
			try
			{
				Reference = null;
			}
			catch
			{ 
				// Runs only if the assignment throws. The exception is then rethrown, so no object
				// is returned to the caller.
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
		
		/// <summary>
		/// The cast is unchecked, and IntPtr.Zero gives a null Reference.
		/// </summary>
		public unsafe CI3DCurve(System.IntPtr Arg)
		{
			try
			{
				// ToPointer returns the address unchanged, so the native object is shared between
				// the caller and this wrapper.
				Reference = (CalteVik.I3DCurve*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		public unsafe CI3DCurve(CalteVik.I3DCurve* Arg)
		{ 
			try
			{
				// The pointer is stored as given, including null, with no check.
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
		public unsafe void SetIFReference(CalteVik.I3DCurve* Arg)
		{
			// Later calls use the new pointer at once, since every forwarding method reads
			// Reference at call time.
			Reference = Arg;
		}	

 		/// <summary>
 		/// Each signature helper returns a new list of native parameter type names, in parameter
 		/// order, for the native method of the same name. The number suffix follows declaration
 		/// order from 0 to 34.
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


		/// <summary>
		/// One "bool" entry per setter, matching the single boxed bool placed in the argument
		/// array.
		/// </summary>
		List<string> SetLineVisible3_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		/// <summary>
		/// Getters with no parameters return an empty list.
		/// </summary>
		List<string> GetLineVisible4_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetSymbolVisible5_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetSymbolVisible6_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetUseDensityForColor7_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetUseDensityForColor8_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Three ints in the same order as GetRasterGranularity10. Change both together.
		/// </summary>
		List<string> SetRasterGranularity9_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int",
				"int"
			};
		}


		/// <summary>
		/// The three entries line up with the three ref ints that GetRasterGranularity boxes and
		/// later reads back from the same array slots.
		/// </summary>
		List<string> GetRasterGranularity10_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int",
				"int"
			};
		}


		List<string> SetUseTripleGranularity11_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetUseTripleGranularity12_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Two ints.
		/// </summary>
		List<string> GetMinMaxDensity13_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int"
			};
		}


		/// <summary>
		/// Style ids are passed as managed strings, while the signature names the native type
		/// "char*".
		/// </summary>
		List<string> SetLineStyleDefault14_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetLineStyleDefault15_Signature()
		{
			// The style getters take no parameters, so their lists are empty.
			return new List<string>
			{ 
			};
		}


		List<string> SetSymbolLineStyleDefault16_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetSymbolLineStyleDefault17_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetSymbolFillStyleDefault18_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetSymbolFillStyleDefault19_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetSymbolResource20_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetSymbolResource21_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// The palette id is a single "char*" entry, for the bool-returning SetColorPalette below.
		/// </summary>
		List<string> SetColorPalette22_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetColorPalette23_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetUseColorAutoScale24_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetUseColorAutoScale25_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes no parameters.
		/// </summary>
		List<string> TriggerColorAutoScale26_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Takes an int, then the curve's own enum. GetOutsideBehaviour28 takes only the int.
		/// </summary>
		List<string> SetOutsideBehaviour27_Signature()
		{
			return new List<string>
			{ 
				"int",
				"CalteVik::I3DCurve::OutsideBehaviourCurve3D"
			};
		}


		/// <summary>
		/// Only the index is listed, because the getter returns the enum rather than taking it.
		/// </summary>
		List<string> GetOutsideBehaviour28_Signature()
		{
			return new List<string>
			{ 
				"int"
			};
		}


		/// <summary>
		/// Takes an unsigned int, then a C string. GetData30 takes the unsigned int alone.
		/// </summary>
		List<string> SetData29_Signature()
		{
			return new List<string>
			{ 
				"unsigned int",
				"char*"
			};
		}


		List<string> GetData30_Signature()
		{
			return new List<string>
			{ 
				"unsigned int"
			};
		}


		/// <summary>
		/// The same vector type string appears in CI3DHotSpotObject. Keep the spellings identical.
		/// </summary>
		List<string> GetDataList31_Signature()
		{
			return new List<string>
			{ 
				"std::vector<char const *,std::allocator<char const *> >"
			};
		}


		/// <summary>
		/// Takes no parameters, unlike SetData29.
		/// </summary>
		List<string> RemoveAllMeasData32_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetColorData33_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetColorData34_Signature()
		{
			return new List<string>
			{ 
			};
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			// The native return type is named by its full template spelling, and the result is
			// cast to the matching managed smart-pointer wrapper. Any other type would throw
			// InvalidCastException.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
		{
			object[] __Args = new object[] { };
			// Same pattern as BaseObject, with the context group smart-pointer type on both the
			// managed and the native side.
			object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
			return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
		}

		public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
			return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
		}

		public virtual unsafe void SetLineVisible(bool bVisible)
		{
			object[] __Args = new object[] { bVisible };
			// The setter passes typeof(void) and "void", and it discards the object that
			// CallNative returns.
			CallNative(Reference, "SetLineVisible", SetLineVisible3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetLineVisible()
		{
			object[] __Args = new object[] { };
			// A boxed bool is expected back. A null result would throw NullReferenceException when
			// unboxed.
			object __RetVal = CallNative(Reference, "GetLineVisible", GetLineVisible4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetSymbolVisible(bool bVisible)
		{
			object[] __Args = new object[] { bVisible };
			CallNative(Reference, "SetSymbolVisible", SetSymbolVisible5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetSymbolVisible()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolVisible", GetSymbolVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetUseDensityForColor(bool bUseDensityForColor)
		{
			object[] __Args = new object[] { bUseDensityForColor };
			// The flag is the only boxed argument, matching the single "bool" in
			// SetUseDensityForColor7_Signature.
			CallNative(Reference, "SetUseDensityForColor", SetUseDensityForColor7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetUseDensityForColor()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetUseDensityForColor", GetUseDensityForColor8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetRasterGranularity(int iGranularityX, int iGranularityY, int iGranularityZ)
		{
			// Arguments are boxed in X, Y, Z order, the same order as the three "int" entries of
			// SetRasterGranularity9_Signature.
			object[] __Args = new object[] { iGranularityX, iGranularityY, iGranularityZ };
			CallNative(Reference, "SetRasterGranularity", SetRasterGranularity9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetRasterGranularity(ref int iGranularityX, ref int iGranularityY, ref int iGranularityZ)
		{
			// The caller's current values are boxed as the starting contents of the three array
			// slots.
			object[] __Args = new object[] { iGranularityX, iGranularityY, iGranularityZ };
			CallNative(Reference, "GetRasterGranularity", GetRasterGranularity10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Reads the three slots back in X, Y, Z order. If the call leaves a slot untouched,
			// the caller's value returns unchanged. A slot holding anything but a boxed int throws
			// InvalidCastException.
			iGranularityX = (int)__Args[0]; iGranularityY = (int)__Args[1]; iGranularityZ = (int)__Args[2];
		}

		public virtual unsafe void SetUseTripleGranularity(bool bUseTripleGranularity)
		{
			object[] __Args = new object[] { bUseTripleGranularity };
			CallNative(Reference, "SetUseTripleGranularity", SetUseTripleGranularity11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetUseTripleGranularity()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetUseTripleGranularity", GetUseTripleGranularity12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetMinMaxDensity(ref int iMinDensity, ref int iMaxDensity)
		{
			// Both ref values are boxed into slots 0 and 1 before the call and read back after it.
			object[] __Args = new object[] { iMinDensity, iMaxDensity };
			object __RetVal = CallNative(Reference, "GetMinMaxDensity", GetMinMaxDensity13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			iMinDensity = (int)__Args[0]; iMaxDensity = (int)__Args[1];
			// The ref values are written back before the bool result is returned, whether that
			// result is true or false.
			return (bool)__RetVal;
		}

		public virtual unsafe void SetLineStyleDefault(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			// pStyleId is boxed as given, so a null string goes into the argument array as null.
			CallNative(Reference, "SetLineStyleDefault", SetLineStyleDefault14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetLineStyleDefault()
		{
			object[] __Args = new object[] { };
			// A null result passes through the string cast unchanged, so callers may receive null.
			object __RetVal = CallNative(Reference, "GetLineStyleDefault", GetLineStyleDefault15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetSymbolLineStyleDefault(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			CallNative(Reference, "SetSymbolLineStyleDefault", SetSymbolLineStyleDefault16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetSymbolLineStyleDefault()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolLineStyleDefault", GetSymbolLineStyleDefault17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetSymbolFillStyleDefault(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			CallNative(Reference, "SetSymbolFillStyleDefault", SetSymbolFillStyleDefault18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetSymbolFillStyleDefault()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolFillStyleDefault", GetSymbolFillStyleDefault19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetSymbolResource(string pSymbolResourceID)
		{
			object[] __Args = new object[] { pSymbolResourceID };
			// The resource id goes in as the single boxed argument.
			CallNative(Reference, "SetSymbolResource", SetSymbolResource20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe string GetSymbolResource()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSymbolResource", GetSymbolResource21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// Unlike the style and resource setters above, this one returns a bool from the native
		/// call instead of void.
		/// </summary>
		public virtual unsafe bool SetColorPalette(string pColorPaletteId)
		{
			object[] __Args = new object[] { pColorPaletteId };
			object __RetVal = CallNative(Reference, "SetColorPalette", SetColorPalette22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetColorPalette()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetColorPalette", GetColorPalette23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetUseColorAutoScale(bool bUseColorAutoScale)
		{
			object[] __Args = new object[] { bUseColorAutoScale };
			CallNative(Reference, "SetUseColorAutoScale", SetUseColorAutoScale24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetUseColorAutoScale()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetUseColorAutoScale", GetUseColorAutoScale25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void TriggerColorAutoScale()
		{
			object[] __Args = new object[] { };
			// Sends an empty argument array and ignores the object returned, as with the other
			// void calls.
			CallNative(Reference, "TriggerColorAutoScale", TriggerColorAutoScale26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool SetOutsideBehaviour(int iIndex, OutsideBehaviourCurve3D eOutsideBehaviour)
		{
			// The managed enum value is boxed as it is and paired with the native enum type name
			// in the second signature entry.
			object[] __Args = new object[] { iIndex, eOutsideBehaviour };
			object __RetVal = CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe OutsideBehaviourCurve3D GetOutsideBehaviour(int iIndex)
		{
			object[] __Args = new object[] { iIndex };
			// The result is unboxed to OutsideBehaviourCurve3D. A null result would throw
			// NullReferenceException.
			object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(OutsideBehaviourCurve3D), "CalteVik::I3DCurve::OutsideBehaviourCurve3D", __Args);
			return (OutsideBehaviourCurve3D)__RetVal;
		}

		public virtual unsafe bool SetData(uint uIndex, string pMeasDataId)
		{
			// uIndex is boxed as a uint to pair with the native "unsigned int" entry, and the id
			// string follows it.
			object[] __Args = new object[] { uIndex, pMeasDataId };
			object __RetVal = CallNative(Reference, "SetData", SetData29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetData(uint uIndex)
		{
			object[] __Args = new object[] { uIndex };
			object __RetVal = CallNative(Reference, "GetData", GetData30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			// A null result casts to null without an exception.
			return (string)__RetVal;
		}

		public virtual unsafe void GetDataList(ref List<string> measDataVector)
		{
			// The list reference itself is boxed, so the caller sees the data whether the call
			// fills this list in place or puts a replacement list in slot 0.
			object[] __Args = new object[] { measDataVector };
			CallNative(Reference, "GetDataList", GetDataList31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// If slot 0 holds null afterwards, the cast succeeds and measDataVector becomes null.
			measDataVector = (List<string>)__Args[0];
		}

		public virtual unsafe void RemoveAllMeasData()
		{
			object[] __Args = new object[] { };
			// No arguments are sent, and since the method returns nothing, the object that
			// CallNative returns is ignored.
			CallNative(Reference, "RemoveAllMeasData", RemoveAllMeasData32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool SetColorData(string pMeasDataId)
		{
			object[] __Args = new object[] { pMeasDataId };
			// Returns the native bool as it is, and the id string is the only boxed argument.
			object __RetVal = CallNative(Reference, "SetColorData", SetColorData33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetColorData()
		{
			object[] __Args = new object[] { };
			// Cast straight to string as in the other string getters, with no conversion made
			// here.
			object __RetVal = CallNative(Reference, "GetColorData", GetColorData34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}
	}
}
