using System;
using System.Collections.Generic;
using System.Reflection;
using System.Windows.Forms;
using System.Windows.Forms.Integration;

namespace DordeNia {
	public class IObjectFactory : CWrapperHelper {
		public unsafe CalteVik.IObjectFactory* Reference;
		public unsafe IObjectFactory (System.IntPtr Arg) {
			// x becomes true only once construction has finished, so the finally block disposes
			// the partly built wrapper only when an exception escapes.
			bool x = false;
			try {
				// Copies the 32-byte native object that Arg points to, so this wrapper holds its
				// own copy rather than the caller's pointer; Arg must point to at least 32
				// readable bytes.
				Reference = (CalteVik.IObjectFactory*) CopyObject (Arg.ToPointer (), 32);
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}
	}

	/// <summary>
	/// Factory interface
	/// </summary>
	public class CIFactory : CWrapperHelper, IFactory {
		public unsafe CIFactory () {
			bool x = false;
			try {
				// The parameterless form leaves Reference null until SetIFReference supplies a
				// native object.
				Reference = null;
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe CIFactory (System.IntPtr Arg) {
			bool x = false;
			try {
				// Stores the caller's pointer as is, with no copy, so the native factory must
				// outlive this wrapper.
				Reference = (CalteVik.IFactory*) Arg.ToPointer ();
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe CIFactory (CalteVik.IFactory *Arg) {
			bool x = false;
			try {
				Reference = Arg;
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		/// <summary>
		/// Replaces the wrapped pointer without releasing the previous one; ownership of both stays
		/// with the caller.
		/// </summary>
		public unsafe void SetIFReference (CalteVik.IFactory *Arg) {
			Reference = Arg;
		}

		public unsafe CalteVik.IFactory* Reference;

		/// <summary>
		/// Allows you to add a new object factory.  Returns true if it worked, false if
		/// there was an error and the factory wasn't added.
		/// </summary>
		private List<string> RegisterFactory0_Signature () {
			// Entries are native parameter type names in declaration order, used to convert
			// arguments across the bridge; they must match the native method exactly.
			List<string> ReturnList = new List<string> ();
			ReturnList.Add ("CalteVik::IObjectFactory*");
			ReturnList.Add ("char*");
			ReturnList.Add ("char*");
			return ReturnList;
		}

		/// <summary>
		/// Creates the required object, passes it back as a COM style pointer in normal form.
		/// rco = "required class object".  
		/// Throws a ClassCreationException if that can't be done.  You can also throw a logic_error,
		/// runtime_error or bad_alloc from your factory and it should work OK.
		/// </summary>
		private List<string> CreateObject1_Signature () {
			List<string> ReturnList = new List<string> ();
			ReturnList.Add ("char*");
			ReturnList.Add ("char*");
			return ReturnList;
		}

		/// <summary>
		/// Accepts the pointer MUST NOT THROW and doesn't return a status (no point - it's already deleted!).
		/// The vast majority of the time you're going to be ignoring the second parameter since it's about
		/// type checking.
		/// </summary>
		private List<string> DestroyObject2_Signature () {
			List<string> ReturnList = new List<string> ();
			ReturnList.Add ("char*");
			return ReturnList;
		}

		/// <summary>
		/// Get a list of all class names that are supported.  You don't need to override this function.
		/// </summary>
		private List<string> GetClassNames3_Signature () {
			List<string> ReturnList = new List<string> ();
			// The full template spelling is kept because the type name is matched as text, so a
			// shorter alias would not be recognised.
			ReturnList.Add ("std::vector<char const *,std::allocator<char const *> >");
			return ReturnList;
		}

		/// <summary>
		/// Returns true if that class name is supported by the factory and false otherwise.
		/// NOTE that you don't normally provide this function as it is provided for you.  
		/// You should GetClassNames in almost all cases.
		/// </summary>
		private List<string> HasClassName4_Signature () {
			List<string> ReturnList = new List<string> ();
			ReturnList.Add ("char*");
			return ReturnList;
		}

		public virtual unsafe bool RegisterFactory(ref IObjectFactory pObjectFactories, string pModuleName, string pModuleVersion)
		{
			object[] __Args = new object[] { pObjectFactories, pModuleName, pModuleVersion };
			object __RetVal = CallNative(Reference, "RegisterFactory", RegisterFactory0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			pObjectFactories = (IObjectFactory)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject CreateObject(string pClassName, string pId)
		{
			object[] __Args = new object[] { pClassName, pId };
			object __RetVal = CallNative(Reference, "CreateObject", CreateObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe bool DestroyObject(string pId)
		{
			object[] __Args = new object[] { pId };
			object __RetVal = CallNative(Reference, "DestroyObject", DestroyObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void GetClassNames(ref List<string> classNameVector)
		{
			object[] __Args = new object[] { classNameVector };
			CallNative(Reference, "GetClassNames", GetClassNames3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			classNameVector = (List<string>)__Args[0];
		}

		public virtual unsafe bool HasClassName(string pClassName)
		{
			object[] __Args = new object[] { pClassName };
			object __RetVal = CallNative(Reference, "HasClassName", HasClassName4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}
	}

	/// <summary>
	/// Interface wrapper makes it possible for the callers to provide
	/// a native implementation of this interface and have it called
	/// by .NET seamlessly
	/// </summary>
	public class CILayerFrame : CWrapperHelper, ILayerFrame {
		public unsafe CILayerFrame () {
			bool x = false;
			try {
				Reference = null;
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe CILayerFrame (System.IntPtr Arg) {
			bool x = false;
			try {
				// Wraps the caller's pointer directly; the native layer frame is not copied and
				// must stay alive while this wrapper is in use.
				Reference = (CalteVik.ILayerFrame*) Arg.ToPointer ();
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe CILayerFrame (CalteVik.ILayerFrame *Arg) {
			bool x = false;
			try {
				Reference = Arg;
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe void SetIFReference (CalteVik.ILayerFrame *Arg) {
			Reference = Arg;
		}

		public unsafe CalteVik.ILayerFrame* Reference;

		/// <summary>
		/// Get the count of the number of layers in the ILayerFrame
		/// </summary>
		private List<string> GetLayerCount0_Signature () {
			// An empty list means the native method takes no parameters.
			var ReturnList = new List<string> ();
			return ReturnList;
		}

		/// <summary>
		/// Free Layers will break all of the links to layers after incrementing and
		/// decrementing atomically - Very useful when you've got multi-threaded access
		/// to the objects in question.
		/// </summary>
		private List<string> FreeAllLayers1_Signature () {
			var ReturnList = new List<string> ();
			return ReturnList;
		}

		private List<string> PrepareLayersForDestruct2_Signature () {
			var ReturnList = new List<string> ();
			return ReturnList;
		}

		/// <summary>
		/// Increments whenever anything within the ILayerFrame has changed - must return std::size_t
		/// rather than const std::size_t & because the later will be the end of the class method
		/// rather than being converted to a *value* by the bridge!
		/// </summary>
		private List<string> GetChangeCounter3_Signature () {
			var ReturnList = new List<string> ();
			return ReturnList;
		}

		public virtual unsafe UInt32 GetLayerCount()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLayerCount", GetLayerCount0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			return (UInt32)__RetVal;
		}

		public virtual unsafe void FreeAllLayers()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "FreeAllLayers", FreeAllLayers1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void PrepareLayersForDestruct()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "PrepareLayersForDestruct", PrepareLayersForDestruct2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe UInt32 GetChangeCounter()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetChangeCounter", GetChangeCounter3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
			return (UInt32)__RetVal;
		}
	}

	public class CHitInfo : CWrapperHelper {
		public unsafe CalteVik.CHitInfo* Reference;
		public unsafe CHitInfo () {
			bool x = false;
			try {
				List<Object> ArgArray;
				List<string> __CallCMethod_Arg2 = new List<string> ();
				ArgArray = new List<Object> ();
				List<Object> NewArgs = new List<Object> ();
				// The constructor takes no parameters, so both the argument list and the type list
				// passed to ConvertArgs are empty.
				ConvertArgs (ArgArray, MethodBase.GetCurrentMethod (), __CallCMethod_Arg2);
				CalteVik.CHitInfo* Temp, Temp2;
				// Allocates 56 bytes for the native CHitInfo; the same size is used in CopyObject
				// below and in the delete call, so all three must change together.
				Temp = (CalteVik.CHitInfo*) Module1.@new (56);
				// e guards the raw allocation: if cco throws, the finally block releases the 56
				// bytes before Reference ever points at them.
				bool e = false;
				try {
					if (Temp != null) {
						Temp2 = Module1.cco (Temp);
						e = true;
					} else {
						Temp2 = null;
						e = true;
					}
				} finally {
					if (!e) {
						Module1.delete (Temp, 56);
					}
				}
				Reference = Temp2;
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe CHitInfo (System.IntPtr Arg) {
			bool x = false;
			try {
				// Copies the 56-byte native hit-info so the wrapper does not depend on the
				// lifetime of the caller's object.
				Reference = (CalteVik.CHitInfo*) CopyObject (Arg.ToPointer (), 56);
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		private List<string> CHitInfo0_Signature () {
			var ReturnList = new List<string> ();
			return ReturnList;
		}
	}

	/// <summary>
	/// Interface wrapper makes it possible for the callers to provide
	/// a native implementation of this interface and have it called
	/// by .NET seamlessly
	/// </summary>
	public class CIChartDisplaySurface : CWrapperHelper, IChartDisplaySurface {
		public unsafe CIChartDisplaySurface () {
			bool x = false;
			try {
				Reference = null;
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe CIChartDisplaySurface (System.IntPtr Arg) {
			bool x = false;
			try {
				// The native surface is referenced, not copied, so its lifetime is controlled by
				// whoever supplied the pointer.
				Reference = (CalteVik.IChartDisplaySurface*) Arg.ToPointer ();
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe CIChartDisplaySurface (CalteVik.IChartDisplaySurface *Arg) {
			bool x = false;
			try {
				Reference = Arg;
				x = true;
			} finally {
				if (!x) {
					Dispose (true);
				}
			}
		}

		public unsafe void SetIFReference (CalteVik.IChartDisplaySurface *Arg) {
			Reference = Arg;
		}

		public unsafe CalteVik.IChartDisplaySurface* Reference;

		/// <summary>
		/// Resize this chart display
		/// </summary>
		private List<string> Resize0_Signature () {
			List<string> ReturnList = new List<string> ();
			ReturnList.Add ("int");
			ReturnList.Add ("int");
			return ReturnList;
		}

		/// <summary>
		/// Returns the current width
		/// </summary>
		private List<string> Width1_Signature () {
			var ReturnList = new List<string> ();
			return ReturnList;
		}

		/// <summary>
		/// Returns the current height
		/// </summary>
		private List<string> Height2_Signature () {
			var ReturnList = new List<string> ();
			return ReturnList;
		}

		/// <summary>
		/// Returns the current resolution in dots per inch (dpi)
		/// </summary>
		private List<string> GetResolution3_Signature () {
			var ReturnList = new List<string> ();
			return ReturnList;
		}

		/// <summary>
		/// If the output filename is set, it will save to a file, otherwise it doesn't do anything.
		/// </summary>
		private List<string> SetOutputFilename4_Signature () {
			List<string> ReturnList = new List<string> ();
			// The std::string is named with its full template arguments because the bridge
			// compares type names as text.
			ReturnList.Add ("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
			ReturnList.Add ("int");
			return ReturnList;
		}

		private List<string> GetOutputFilename5_Signature () {
			List<string> ReturnList = new List<string> ();
			ReturnList.Add ("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
			ReturnList.Add ("int");
			return ReturnList;
		}

		/// <summary>
		/// If set, will return the image data into the std::vector in question
		/// </summary>
		private List<string> SetOutputImageData6_Signature () {
			List<string> ReturnList = new List<string> ();
			// Passed as a pointer so the native side can fill the caller's vector with image data.
			ReturnList.Add ("std::vector<char,std::allocator<char> >*");
			ReturnList.Add ("int");
			return ReturnList;
		}

		public virtual unsafe bool Resize(int iWidth, int iHeight)
		{
			object[] __Args = new object[] { iWidth, iHeight };
			object __RetVal = CallNative(Reference, "Resize", Resize0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe int Width()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "Width", Width1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}

		public virtual unsafe int Height()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "Height", Height2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}

		public virtual unsafe int GetResolution()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetResolution", GetResolution3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			return (int)__RetVal;
		}

		public virtual unsafe void SetOutputFilename(ref string sFilename, int iScale)
		{
			object[] __Args = new object[] { sFilename, iScale };
			CallNative(Reference, "SetOutputFilename", SetOutputFilename4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			sFilename = (string)__Args[0];
		}

		public virtual unsafe bool GetOutputFilename(ref string sFilename, ref int iScale)
		{
			object[] __Args = new object[] { sFilename, iScale };
			object __RetVal = CallNative(Reference, "GetOutputFilename", GetOutputFilename5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			sFilename = (string)__Args[0]; iScale = (int)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe void SetOutputImageData(ref global::System.Collections.Generic.List<sbyte> pImageData, int iScale)
		{
			object[] __Args = new object[] { pImageData, iScale };
			CallNative(Reference, "SetOutputImageData", SetOutputImageData6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			pImageData = (global::System.Collections.Generic.List<sbyte>)__Args[0];
		}
	}
}
