/*
 * Exposes a native renderer through managed methods that forward to CallNative in the same way as
 * the painter wrappers. The renderer is the point where painter-management wrappers come from. The
 * CreatePainterManagement overloads and GetDummyPainterManagement all name CIPainterManagement as
 * the managed return type, and DestroyPainterManagement hands one back. Surface management is set
 * and read through the other pair of methods.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native renderer pointer. Signature lists must match the native declarations text for
	/// text, in parameter order.
	/// </summary>
	public class CIRenderer : CWrapperHelper, IRenderer
	{
		/// <summary>
		/// Null until a constructor or SetIFReference sets it.
		/// </summary>
		public unsafe CalteVik.IRenderer* Reference;

		/// <summary>
		/// Creates an unbound wrapper. Every native call needs Reference to be set first.
		/// </summary>
		unsafe public CIRenderer()
		:base()
		{
			try
			{
				Reference = null;
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		unsafe public CIRenderer(IntPtr Arg)
		:base()
		{
			try
			{
				// Stores the IntPtr's address without copying the native object.
				Reference = (CalteVik.IRenderer*) (Arg.ToPointer());
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		unsafe public CIRenderer(CalteVik.IRenderer* Arg)
		:base()
		{
			try
			{
				// A null Arg is accepted and leaves the wrapper unbound.
				Reference = Arg;
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Rebinds to another native renderer and releases nothing.
		/// </summary>
		unsafe public void SetIFReference(CalteVik.IRenderer* Arg)
		{
			// Each wrapper passes Reference by value, so rebinding affects only later calls.
			Reference = Arg;
		}

		private List<String> SetChartDisplaySurfaceManagement0_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// The surface-management pointer is the only entry. The setter passes it by ref and
			// reads it back from index 0.
			Typelist.Add("CalteVik::IChartDisplaySurfaceManagement*");
			return Typelist;
		}

		private List<String> GetChartDisplaySurfaceManagement1_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> CreatePainterManagement2_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// CreatePainterManagement2 takes a layer description, and CreatePainterManagement3
			// takes nothing. The suffix separates the overloads.
			Typelist.Add("CalteVik::ILayerDescription*");
			return Typelist;
		}

		private List<String> CreatePainterManagement3_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> DestroyPainterManagement4_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// The painter management to destroy is passed as a pointer, matching the single ref
			// argument of DestroyPainterManagement.
			Typelist.Add("CalteVik::IPainterManagement*");
			return Typelist;
		}

		private List<String> GetDummyPainterManagement5_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// This enum is scoped under ICoreTypes, not under I2DRenderEngine like the painter
			// enums.
			Typelist.Add("CalteVik::ICoreTypes::SurfaceType");
			return Typelist;
		}

		private List<String> ClearResourcePool6_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> RemoveResourceFromPool7_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// The parameter is spelled "char*" exactly, not as a string type.
			Typelist.Add("char*");
			return Typelist;
		}

		private List<String> GetResolution8_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> GetWindowName9_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			// The window rect is CRect<int>, unlike the CRect<float> used by the painters.
			Typelist.Add("CalteVik::CRect<int>");
			return Typelist;
		}

		public virtual unsafe bool SetChartDisplaySurfaceManagement(ref IChartDisplaySurfaceManagement pIChartDisplaySurfaceManagement)
		{
			object[] __Args = new object[] { pIChartDisplaySurfaceManagement };
			object __RetVal = CallNative(Reference, "SetChartDisplaySurfaceManagement", SetChartDisplaySurfaceManagement0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// The argument is read back before the result is unboxed, so the ref parameter is
			// updated even when the call returns false.
			pIChartDisplaySurfaceManagement = (IChartDisplaySurfaceManagement)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe IChartDisplaySurfaceManagement GetChartDisplaySurfaceManagement()
		{
			object[] __Args = new object[] { };
			// The result is cast to the interface. A null result stays null, and an object that
			// does not implement IChartDisplaySurfaceManagement throws InvalidCastException.
			object __RetVal = CallNative(Reference, "GetChartDisplaySurfaceManagement", GetChartDisplaySurfaceManagement1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIChartDisplaySurfaceManagement), "CalteVik::IChartDisplaySurfaceManagement*", __Args);
			return (IChartDisplaySurfaceManagement)__RetVal;
		}

		public virtual unsafe IPainterManagement CreatePainterManagement()
		{
			object[] __Args = new object[] { };
			// The parameterless overload uses list 3 and the layer overload uses list 2, and both
			// name CIPainterManagement as the managed return type.
			object __RetVal = CallNative(Reference, "CreatePainterManagement", CreatePainterManagement3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIPainterManagement), "CalteVik::IPainterManagement*", __Args);
			return (IPainterManagement)__RetVal;
		}

		public virtual unsafe IPainterManagement CreatePainterManagement(ref ILayerDescription pLayerDescription)
		{
			object[] __Args = new object[] { pLayerDescription };
			object __RetVal = CallNative(Reference, "CreatePainterManagement", CreatePainterManagement2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIPainterManagement), "CalteVik::IPainterManagement*", __Args);
			// pLayerDescription is read back from index 0 before the new management object is
			// returned.
			pLayerDescription = (ILayerDescription)__Args[0];
			return (IPainterManagement)__RetVal;
		}

		public virtual unsafe void DestroyPainterManagement(ref IPainterManagement pIPainterManagement)
		{
			object[] __Args = new object[] { pIPainterManagement };
			CallNative(Reference, "DestroyPainterManagement", DestroyPainterManagement4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The argument is read back from index 0 after the call. The wrapper itself does not
			// clear or dispose the managed object.
			pIPainterManagement = (IPainterManagement)__Args[0];
		}

		public virtual unsafe IPainterManagement GetDummyPainterManagement(SurfaceType eDesiredSurfacetype)
		{
			object[] __Args = new object[] { eDesiredSurfacetype };
			// eDesiredSurfacetype is passed by value, so nothing is read back.
			object __RetVal = CallNative(Reference, "GetDummyPainterManagement", GetDummyPainterManagement5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIPainterManagement), "CalteVik::IPainterManagement*", __Args);
			return (IPainterManagement)__RetVal;
		}

		public virtual unsafe void ClearResourcePool()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "ClearResourcePool", ClearResourcePool6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void RemoveResourceFromPool(string pResourceId)
		{
			object[] __Args = new object[] { pResourceId };
			// The managed string goes into the "char*" slot. It is not ref, so nothing is read
			// back.
			CallNative(Reference, "RemoveResourceFromPool", RemoveResourceFromPool7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe int GetResolution()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetResolution", GetResolution8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
			// The unboxing cast needs a boxed int exactly, paired with the native name "int".
			return (int)__RetVal;
		}

		public virtual unsafe void GetWindowName(ref string windowName, ref CRect_int windowRect)
		{
			object[] __Args = new object[] { windowName, windowRect };
			CallNative(Reference, "GetWindowName", GetWindowName9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The name string and the CRect_int rect are both read back, so the caller receives
			// whatever CallNative leaves at indices 0 and 1.
			windowName = (string)__Args[0]; windowRect = (CRect_int)__Args[1];
		}
	}
}
