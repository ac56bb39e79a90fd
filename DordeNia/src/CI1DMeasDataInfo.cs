/*
 * Wraps a raw pointer to a native one-dimensional measurement data description and forwards each
 * property accessor to it through the inherited CallNative helper. Every public member boxes its
 * arguments into an object array and gets a fresh list of native parameter type names from the
 * matching private *_Signature method. It passes both to CallNative together with the native
 * member name, the reflection object of the calling method, and the expected managed and native
 * return types. The object that comes back is cast to the declared return type. The only shared
 * state is the Reference field, which each call reads at the moment it runs.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Same wrapper pattern as CILabelFormatter, for a native one-dimensional measurement data
	/// description. Empty signature lists again mean the member takes no arguments.
	/// </summary>
	public unsafe class CI1DMeasDataInfo : CWrapperHelper, I1DMeasDataInfo
	{
		/// <summary>
		/// Native object address that every forwarding member passes to CallNative as its first
		/// argument. It is null after the parameterless constructor, and SetIFReference can swap it
		/// at any point, so each call uses whatever pointer is stored when it runs.
		/// </summary>
		public CalteVik.I1DMeasDataInfo* Reference;

		/// <summary>
		/// Builds an unbound wrapper: Reference stays null until SetIFReference or a direct field
		/// assignment supplies a native object, and until then every forwarding member hands
		/// CallNative a null pointer.
		/// </summary>
		public CI1DMeasDataInfo()
		{
			// The flag is raised as the try body's last step, so the finally block calls
			// base.Dispose(true) only when an earlier statement threw; on normal completion the
			// wrapper is kept as built.
			bool lSucceeded = false;
			try
			{
				Reference = null;
				lSucceeded = true;
			}
			finally
			{
				if (!lSucceeded)
				{
					base.Dispose(true);
				}
			}
		}

		public CI1DMeasDataInfo(IntPtr Arg)
		{
			bool lSucceeded = false;
			try
			{
				// IntPtr.Zero gives a null Reference. No check is made before storing.
				Reference = (CalteVik.I1DMeasDataInfo*)Arg.ToPointer();
				lSucceeded = true;
			}
			finally
			{
				if (!lSucceeded)
				{
					base.Dispose(true);
				}
			}
		}

		/// <summary>
		/// Keeps the typed pointer exactly as given, with no copy of the native object and no call
		/// on it, so that object must stay alive for as long as this wrapper forwards to it.
		/// </summary>
		public CI1DMeasDataInfo(CalteVik.I1DMeasDataInfo* Arg)
		{
			bool lSucceeded = false;
			try
			{
				Reference = Arg;
				lSucceeded = true;
			}
			finally
			{
				if (!lSucceeded)
				{
					base.Dispose(true);
				}
			}
		}

		/// <summary>
		/// Rebinds the wrapper to a different native object; later calls go to the new pointer, and
		/// the earlier object is not touched here. Passing null unbinds the wrapper again.
		/// </summary>
		public void SetIFReference(CalteVik.I1DMeasDataInfo* Arg)
		{
			Reference = Arg;
		}

		private List<string> BaseObject0_Signature()
		{
			// Each signature builder returns a new list on every call, so a caller that edits the
			// returned list does not change what the next call sees.
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetCount1_Signature()
		{
			var lResult = new List<string>();
			// Unsigned 32-bit count. A negative managed int passed here as raw bits wraps, for
			// example -1 becomes 4294967295.
			lResult.Add("unsigned int");
			return lResult;
		}

		private List<string> GetCount2_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetEquidistant3_Signature()
		{
			var lResult = new List<string>();
			// Native bool matching the managed bool parameter of SetEquidistant; the same
			// one-entry bool shape recurs for the back-to-front, draw-mesh and separate-mesh-data
			// setters.
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetEquidistant4_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetStart5_Signature()
		{
			var lResult = new List<string>();
			// Single-precision like the managed float parameter, so SetStart itself does no
			// conversion; SetStart and SetDelta are the only setters here whose native result is a
			// bool rather than void.
			lResult.Add("float");
			return lResult;
		}

		private List<string> GetStart6_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetDelta7_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("float");
			return lResult;
		}

		private List<string> GetDelta8_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetData9_Signature()
		{
			var lResult = new List<string>();
			// Bulk data crosses as the native CMemoryPointer template: float samples here and
			// unsigned int indices for the index data.
			lResult.Add("CalteVik::CMemoryPointer<float>");
			return lResult;
		}

		private List<string> GetData10_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetIndexData11_Signature()
		{
			var lResult = new List<string>();
			// The managed SetIndexData passes a CMemoryPointer_unsigned_int wrapper object for
			// this entry, while SetData and SetMeshData pass a List<float> for their float
			// entries.
			lResult.Add("CalteVik::CMemoryPointer<unsigned int>");
			return lResult;
		}

		private List<string> GetIndexData12_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetBackToFront13_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetBackToFront14_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetAxisType15_Signature()
		{
			var lResult = new List<string>();
			// Spelled with its full native scope; SetAxisType boxes its managed AxisType enum
			// value into the single argument slot that lines up with this entry.
			lResult.Add("CalteVik::ICoreTypes::AxisType");
			return lResult;
		}

		private List<string> GetAxisType16_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetDrawMesh17_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetDrawMesh18_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetMeshLineStyle19_Signature()
		{
			var lResult = new List<string>();
			// This is a pointer to a native style resource object, not a resource name string like
			// the char* style members of CIHotSpotSymbol.
			lResult.Add("CalteVik::IStyleResource*");
			return lResult;
		}

		private List<string> GetMeshLineStyle20_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetUseSeparateMeshData21_Signature()
		{
			var lResult = new List<string>();
			lResult.Add("bool");
			return lResult;
		}

		private List<string> GetUseSeparateMeshData22_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetMeshLineSkip23_Signature()
		{
			var lResult = new List<string>();
			// Same unsigned 32-bit native type as SetCount; SetMeshLineSkip already takes a
			// managed uint, so every value from 0 to 4294967295 fits without conversion.
			lResult.Add("unsigned int");
			return lResult;
		}

		private List<string> GetMeshLineSkip24_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		private List<string> SetMeshData25_Signature()
		{
			var lResult = new List<string>();
			// The separate mesh samples use the same float memory-pointer type as the main data
			// set through SetData.
			lResult.Add("CalteVik::CMemoryPointer<float>");
			return lResult;
		}

		private List<string> GetMeshData26_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		/// <summary>
		/// The change counter can only be read; unlike the other members it has no matching setter.
		/// </summary>
		private List<string> GetChangeCounter27_Signature()
		{
			var lResult = new List<string>();
			return lResult;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			// CallNative receives the managed wrapper type and the full native smart-pointer
			// spelling of the return. The reference cast on the next line lets a null result
			// through as null and throws InvalidCastException for an object of any other type.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe void SetCount(uint uCount)
		{
			// The uint is boxed into the only slot of the argument array; for void members the
			// object CallNative returns is ignored.
			object[] __Args = new object[] { uCount };
			CallNative(Reference, "SetCount", SetCount1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe uint GetCount()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetCount", GetCount2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			// Unboxing needs the returned object to be a boxed uint: a null result throws
			// NullReferenceException and a boxed value of another type throws
			// InvalidCastException.
			return (uint)__RetVal;
		}

		public virtual unsafe void SetEquidistant(bool bEquidistant)
		{
			object[] __Args = new object[] { bEquidistant };
			CallNative(Reference, "SetEquidistant", SetEquidistant3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetEquidistant()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetEquidistant", GetEquidistant4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetStart(float fStart)
		{
			object[] __Args = new object[] { fStart };
			// The setter's native bool result is unboxed the same way, so a null return would
			// throw NullReferenceException here.
			object __RetVal = CallNative(Reference, "SetStart", SetStart5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe float GetStart()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetStart", GetStart6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
			return (float)__RetVal;
		}

		public virtual unsafe bool SetDelta(float fDelta)
		{
			object[] __Args = new object[] { fDelta };
			object __RetVal = CallNative(Reference, "SetDelta", SetDelta7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe float GetDelta()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDelta", GetDelta8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
			return (float)__RetVal;
		}

		public virtual unsafe void SetData(List<float> pData)
		{
			object[] __Args = new object[] { pData };
			CallNative(Reference, "SetData", SetData9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe List<float> GetData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetData", GetData10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(List<float>), "std::vector<float,std::allocator<float> >", __Args);
			return (List<float>)__RetVal;
		}

		public virtual unsafe void SetIndexData(CMemoryPointer_unsigned_int pIndexData)
		{
			object[] __Args = new object[] { pIndexData };
			CallNative(Reference, "SetIndexData", SetIndexData11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe CMemoryPointer_unsigned_int GetIndexData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetIndexData", GetIndexData12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CMemoryPointer_unsigned_int), "CalteVik::CMemoryPointer<unsigned int>", __Args);
			return (CMemoryPointer_unsigned_int)__RetVal;
		}

		public virtual unsafe void SetBackToFront(bool bBackToFront)
		{
			object[] __Args = new object[] { bBackToFront };
			CallNative(Reference, "SetBackToFront", SetBackToFront13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetBackToFront()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetBackToFront", GetBackToFront14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetAxisType(AxisType eAxisType)
		{
			object[] __Args = new object[] { eAxisType };
			CallNative(Reference, "SetAxisType", SetAxisType15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe AxisType GetAxisType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetAxisType", GetAxisType16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisType), "CalteVik::ICoreTypes::AxisType", __Args);
			return (AxisType)__RetVal;
		}

		public virtual unsafe void SetDrawMesh(bool bDrawMesh)
		{
			object[] __Args = new object[] { bDrawMesh };
			CallNative(Reference, "SetDrawMesh", SetDrawMesh17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetDrawMesh()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDrawMesh", GetDrawMesh18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetMeshLineStyle(ref IStyleResource pIStyleResource)
		{
			object[] __Args = new object[] { pIStyleResource };
			CallNative(Reference, "SetMeshLineStyle", SetMeshLineStyle19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Copies slot 0 back into the caller's ref variable after the call, so an object
			// placed in that slot during the call replaces the caller's style resource; if the
			// slot is unchanged, the caller keeps the same reference.
			pIStyleResource = (IStyleResource)__Args[0];
		}

		public virtual unsafe IStyleResource GetMeshLineStyle()
		{
			object[] __Args = new object[] { };
			// The managed type handed to CallNative is the concrete CIStyleResource class, and the
			// result is then cast to the IStyleResource interface; a null result passes through as
			// null.
			object __RetVal = CallNative(Reference, "GetMeshLineStyle", GetMeshLineStyle20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIStyleResource), "CalteVik::IStyleResource*", __Args);
			return (IStyleResource)__RetVal;
		}

		public virtual unsafe void SetUseSeparateMeshData(bool bUseSeparateMeshData)
		{
			object[] __Args = new object[] { bUseSeparateMeshData };
			CallNative(Reference, "SetUseSeparateMeshData", SetUseSeparateMeshData21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetUseSeparateMeshData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetUseSeparateMeshData", GetUseSeparateMeshData22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void SetMeshLineSkip(uint uLinesToSkip)
		{
			object[] __Args = new object[] { uLinesToSkip };
			CallNative(Reference, "SetMeshLineSkip", SetMeshLineSkip23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe uint GetMeshLineSkip()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetMeshLineSkip", GetMeshLineSkip24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			return (uint)__RetVal;
		}

		public virtual unsafe void SetMeshData(List<float> pMeshData)
		{
			object[] __Args = new object[] { pMeshData };
			CallNative(Reference, "SetMeshData", SetMeshData25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe List<float> GetMeshData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetMeshData", GetMeshData26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(List<float>), "std::vector<float,std::allocator<float> >", __Args);
			return (List<float>)__RetVal;
		}

		public virtual unsafe uint GetChangeCounter()
		{
			object[] __Args = new object[] { };
			// Has no signature entries, and the uint result is unboxed under the same rules as
			// GetCount.
			object __RetVal = CallNative(Reference, "GetChangeCounter", GetChangeCounter27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			return (uint)__RetVal;
		}
	}
}
