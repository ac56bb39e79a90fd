/*
 * Exposes a native style resource table through a raw pointer, pairing unsigned indices with style
 * id strings. Each public method packs its arguments into an object array. A matching private
 * helper builds the list of native parameter types. The method forwards both, with the native
 * method name and return types, to the inherited CallNative. The two vector methods take their
 * list by ref and afterwards copy slot 0 of the argument array back into it, so a list CallNative
 * stores there replaces the caller's. The pointer must be assigned before any call.
 */
using System;
using CalteVik;

namespace DordeNia
{
	public unsafe class CIStyleResourceTable : CWrapperHelper, DordeNia.IStyleResourceTable
	{
		/// <summary>
		/// Native pointer used by every call; stays null until a pointer constructor or
		/// SetIFReference sets it.
		/// </summary>
		public CalteVik.IStyleResourceTable* Reference;

		public CIStyleResourceTable()
			: base()
		{
			Reference = null;
		}

		public CIStyleResourceTable(IntPtr Arg)
			: base()
		{
			Reference = (CalteVik.IStyleResourceTable*)(Arg.ToPointer());
		}

		public CIStyleResourceTable(CalteVik.IStyleResourceTable* Arg)
			: base()
		{
			Reference = Arg;
		}

		public void SetIFReference(CalteVik.IStyleResourceTable* Arg)
		{
			Reference = Arg;
		}

		private System.Collections.Generic.List<String> BaseObject0_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		/// <summary>
		/// Entries must line up one-to-one with the argument array: uIndex matches "unsigned int"
		/// and pStyleId matches "char*".
		/// </summary>
		private System.Collections.Generic.List<String> SetStyleResource1_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("unsigned int");
			retVal.Add("char*");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetStyleResource2_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("unsigned int");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetStyleResources3_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			// Names the single vector parameter by its full native template type; the set variant
			// below uses the identical string.
			retVal.Add("std::vector<char const *,std::allocator<char const *> >");
			return retVal;
		}

		private System.Collections.Generic.List<String> SetStyleResources4_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			retVal.Add("std::vector<char const *,std::allocator<char const *> >");
			return retVal;
		}

		private System.Collections.Generic.List<String> GetStyleResourceTableSize5_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		private System.Collections.Generic.List<String> Clear6_Signature()
		{
			System.Collections.Generic.List<String> retVal = new System.Collections.Generic.List<String>();
			return retVal;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe bool SetStyleResource(UInt32 uIndex, String pStyleId)
		{
			// Argument order must match SetStyleResource1_Signature, index first and style id
			// second.
			object[] __Args = new object[] { uIndex, pStyleId };
			object __RetVal = CallNative(Reference, "SetStyleResource", SetStyleResource1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe String GetStyleResource(UInt32 uIndex)
		{
			object[] __Args = new object[] { uIndex };
			object __RetVal = CallNative(Reference, "GetStyleResource", GetStyleResource2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(String), "char*", __Args);
			return (String)__RetVal;
		}

		public virtual unsafe void GetStyleResources(ref System.Collections.Generic.List<string> vect)
		{
			// The array holds the list reference itself, so CallNative can fill that list in place
			// or swap in another one.
			object[] __Args = new object[] { vect };
			CallNative(Reference, "GetStyleResources", GetStyleResources3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Reading slot 0 back covers both cases: a list filled in place keeps the same
			// reference, while a new list stored there reaches the caller.
			vect = (System.Collections.Generic.List<string>)__Args[0];
		}

		public virtual unsafe bool SetStyleResources(ref System.Collections.Generic.List<string> vect)
		{
			object[] __Args = new object[] { vect };
			object __RetVal = CallNative(Reference, "SetStyleResources", SetStyleResources4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// The same read-back happens here even though the list is an input, so the caller's
			// reference may change before the bool is returned.
			vect = (System.Collections.Generic.List<string>)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe UInt32 GetStyleResourceTableSize()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetStyleResourceTableSize", GetStyleResourceTableSize5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			// The native "unsigned int" must come back as a boxed UInt32; a boxed int would make
			// this unboxing throw InvalidCastException.
			return (UInt32)__RetVal;
		}

		public virtual unsafe void Clear()
		{
			object[] __Args = new object[] { };
			// Nothing is read back because the native method returns void and no arguments are
			// passed.
			CallNative(Reference, "Clear", Clear6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}
	}
}
