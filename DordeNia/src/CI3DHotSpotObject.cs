/*
 * Gives managed code access to a native hot-spot object through the raw pointer in Reference. It
 * covers the sub-element list, measurement data, the X, Y and Z grid ids and the three ground-mark
 * hit ids. Each public method boxes its arguments into an object array, pairs them with a private
 * list of native parameter type names, and calls the inherited CallNative with the pointer, the
 * native method name, that list, its own MethodInfo and the expected return types. Methods with
 * ref parameters copy the array elements back after the call, so values CallNative writes into
 * __Args reach the caller.
 */
using System;
using System.Collections.Generic;

// CI3DHotSpotObject 
// CI3DHotSpotObject implements I3DHotSpotObject 

namespace DordeNia
{
	/// <summary>
	/// Wraps a native I3DHotSpotObject through a raw pointer that this class never frees.
	/// </summary>
	public class CI3DHotSpotObject : CWrapperHelper, I3DHotSpotObject
	{
		/// <summary>
		/// Public field: SetIFReference or a direct assignment can swap it at any time, and each
		/// call passes the value held at that moment.
		/// </summary>
		public unsafe CalteVik.I3DHotSpotObject* Reference;  // Reference to native object

		/// <summary>
		/// Starts with no native object. In each constructor, an exception inside the try runs
		/// Dispose(true) and is then rethrown unchanged.
		/// </summary>
		public unsafe CI3DHotSpotObject()
		{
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
		/// The cast is unchecked. IntPtr.Zero leaves Reference null.
		/// </summary>
		public unsafe CI3DHotSpotObject(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DHotSpotObject*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		/// <summary>
		/// Stores the typed pointer as given.
		/// </summary>
		public unsafe CI3DHotSpotObject(CalteVik.I3DHotSpotObject* Arg)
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
		public unsafe void SetIFReference(CalteVik.I3DHotSpotObject* Arg)
		{
			Reference = Arg;
		}	

 		/// <summary>
 		/// Each helper returns a new list of native parameter type names in the order the matching
 		/// method fills __Args. An empty list means no arguments.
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
		/// One char* for the id that AddSubElement passes.
		/// </summary>
		List<string> AddSubElement3_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> RemoveSubElements4_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Overload 5 adds an int after the vector. Overload 6 has only the vector, so the index is
		/// what tells them apart.
		/// </summary>
		List<string> GetSubElementList5_Signature()
		{
			return new List<string>
			{ 
				"std::vector<char const *,std::allocator<char const *> >",
				"int"
			};
		}


		List<string> GetSubElementList6_Signature()
		{
			return new List<string>
			{ 
				"std::vector<char const *,std::allocator<char const *> >"
			};
		}


		/// <summary>
		/// Takes an unsigned int, then a C string, as in I3DCurve's SetData29.
		/// </summary>
		List<string> SetMeasData7_Signature()
		{
			return new List<string>
			{ 
				"unsigned int",
				"char*"
			};
		}


		/// <summary>
		/// Takes no parameters.
		/// </summary>
		List<string> RemoveMeasData8_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Only the vector type is listed. GetMeasDataList passes its list as the sole element of
		/// __Args.
		/// </summary>
		List<string> GetMeasDataList9_Signature()
		{
			return new List<string>
			{ 
				"std::vector<char const *,std::allocator<char const *> >"
			};
		}


		/// <summary>
		/// The grid setters each take one char* id, and the grid getters take nothing.
		/// </summary>
		List<string> SetXGrid10_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetXGrid11_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetYGrid12_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetYGrid13_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetZGrid14_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetZGrid15_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Three ints in the same order as GetGroundMarkHitIds17.
		/// </summary>
		List<string> SetGroundMarkHitIds16_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int",
				"int"
			};
		}


		List<string> GetGroundMarkHitIds17_Signature()
		{
			return new List<string>
			{ 
				"int",
				"int",
				"int"
			};
		}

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

		public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
			return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
		}

		public virtual unsafe bool AddSubElement(string pSubElementId)
		{
			object[] __Args = new object[] { pSubElementId };
			object __RetVal = CallNative(Reference, "AddSubElement", AddSubElement3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void RemoveSubElements()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "RemoveSubElements", RemoveSubElements4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Uses signature 6, the vector-only list, while the two-argument overload below uses 5.
		/// After the call __Args[0] is copied back into the ref parameter. A list that CallNative
		/// replaces in the array therefore reaches the caller, and one it fills in place is already
		/// the caller's object.
		/// </summary>
		public virtual unsafe void GetSubElementList(ref List<string> subElementVector)
		{
			object[] __Args = new object[] { subElementVector };
			CallNative(Reference, "GetSubElementList", GetSubElementList6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			subElementVector = (List<string>)__Args[0];
		}

		/// <summary>
		/// Uses signature 5: the list first, then iHitId, in the same order as the two type names.
		/// </summary>
		public virtual unsafe void GetSubElementList(ref List<string> subElementVector, int iHitId)
		{
			object[] __Args = new object[] { subElementVector, iHitId };
			CallNative(Reference, "GetSubElementList", GetSubElementList5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			subElementVector = (List<string>)__Args[0];
		}

		/// <summary>
		/// uIndex is boxed as a uint, matching the "unsigned int" entry, and is placed ahead of the
		/// id string.
		/// </summary>
		public virtual unsafe bool SetMeasData(uint uIndex, string pMeasDataId)
		{
			object[] __Args = new object[] { uIndex, pMeasDataId };
			object __RetVal = CallNative(Reference, "SetMeasData", SetMeasData7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Takes no arguments and returns nothing, so there is no result to check.
		/// </summary>
		public virtual unsafe void RemoveMeasData()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "RemoveMeasData", RemoveMeasData8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Reads __Args[0] back after the call. If CallNative puts a null there, the caller's list
		/// becomes null.
		/// </summary>
		public virtual unsafe void GetMeasDataList(ref List<string> measDataVector)
		{
			object[] __Args = new object[] { measDataVector };
			CallNative(Reference, "GetMeasDataList", GetMeasDataList9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			measDataVector = (List<string>)__Args[0];
		}

		/// <summary>
		/// Returns the native bool. A null result throws NullReferenceException when unboxed.
		/// </summary>
		public virtual unsafe bool SetXGrid(string pXGridId)
		{
			object[] __Args = new object[] { pXGridId };
			object __RetVal = CallNative(Reference, "SetXGrid", SetXGrid10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetXGrid()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetXGrid", GetXGrid11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetYGrid(string pYGridId)
		{
			object[] __Args = new object[] { pYGridId };
			object __RetVal = CallNative(Reference, "SetYGrid", SetYGrid12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetYGrid()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetYGrid", GetYGrid13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetZGrid(string pZGridId)
		{
			object[] __Args = new object[] { pZGridId };
			object __RetVal = CallNative(Reference, "SetZGrid", SetZGrid14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetZGrid()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetZGrid", GetZGrid15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// The three ids go in X, Y, Z order, the same order the getter reads them back.
		/// </summary>
		public virtual unsafe void SetGroundMarkHitIds(int iHitIdX, int iHitIdY, int iHitIdZ)
		{
			object[] __Args = new object[] { iHitIdX, iHitIdY, iHitIdZ };
			CallNative(Reference, "SetGroundMarkHitIds", SetGroundMarkHitIds16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// The current values go in as inputs. Afterwards each slot is unboxed back into its ref
		/// parameter. A slot holding anything but a boxed int throws InvalidCastException, and a
		/// null slot throws NullReferenceException.
		/// </summary>
		public virtual unsafe void GetGroundMarkHitIds(ref int iHitIdX, ref int iHitIdY, ref int iHitIdZ)
		{
			object[] __Args = new object[] { iHitIdX, iHitIdY, iHitIdZ };
			CallNative(Reference, "GetGroundMarkHitIds", GetGroundMarkHitIds17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			iHitIdX = (int)__Args[0]; iHitIdY = (int)__Args[1]; iHitIdZ = (int)__Args[2];
		}
	}
}
