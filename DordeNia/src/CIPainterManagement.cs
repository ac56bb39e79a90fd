/*
 * Exposes a native painter-management object through managed methods, each of which forwards to
 * CallNative with the bound pointer, the native method name and a signature list. Get2DPainter and
 * GetSurface pass the wrapper classes CI2DPainter and CIChartDisplaySurface as the managed return
 * type and cast the result to the interface. Get3DPainter passes the I3DPainter interface itself.
 * The two End overloads share one native name and differ only in the signature list they pass.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native painter-management pointer. The signature lists follow the same exact-text,
	/// declaration-order rules as the 2D painter wrapper.
	/// </summary>
	public class CIPainterManagement : CWrapperHelper, IPainterManagement
	{
		/// <summary>
		/// Null until set by a constructor or SetIFReference. The wrapper does not copy the native
		/// object.
		/// </summary>
		public unsafe CalteVik.IPainterManagement* Reference;

		/// <summary>
		/// Creates an unbound wrapper. Reference stays null until SetIFReference or direct
		/// assignment binds it.
		/// </summary>
		unsafe public CIPainterManagement()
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

		unsafe public CIPainterManagement(IntPtr Arg)
		:base()
		{
			try
			{
				// Keeps the raw address from the IntPtr as is. The native object must outlive this
				// wrapper.
				Reference = (CalteVik.IPainterManagement*) (Arg.ToPointer());
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// A null Arg is accepted and leaves the wrapper in the same unbound state as the
		/// parameterless constructor.
		/// </summary>
		unsafe public CIPainterManagement(CalteVik.IPainterManagement* Arg)
		:base()
		{
			try
			{
				Reference = Arg;
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Overwrites the bound pointer and releases nothing.
		/// </summary>
		unsafe public void SetIFReference(CalteVik.IPainterManagement* Arg)
		{
			// Each wrapper passes Reference by value, so rebinding affects only calls made after
			// this assignment.
			Reference = Arg;
		}

		private List<String> Get2DPainter0_Signature()
		{
			// Every signature method returns a new list, and an empty one stands for a native call
			// with no parameters.
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Get3DPainter1_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> GetSurface2_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Begin3_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// Begin passes pILayerFrame by ref at index 0 and bKeepBuffer by value at index 1,
			// matching these two entries.
			Typelist.Add("CalteVik::ILayerFrame*");
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> End4_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// End4 carries two unsigned ints and a char vector, while End5 has none. The suffix
			// keeps the two overloads apart.
			Typelist.Add("unsigned int");
			Typelist.Add("unsigned int");
			Typelist.Add("std::vector<char,std::allocator<char> >");
			return Typelist;
		}

		private List<String> End5_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Cancel6_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Clear7_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> InitSmartClear8_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> SmartClear9_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// A single bool parameter. Changing it to int would break the text match.
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> SetLayerIsOpaque10_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> GetLayerIsOpaque11_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> DecayBuffer12_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> SetDecayFreeze13_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> IncrementUpdateCounter14_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> GetMaxCounterValue15_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		public virtual unsafe I2DPainter Get2DPainter()
		{
			object[] __Args = new object[] { };
			// The cast to I2DPainter succeeds for a CI2DPainter because that class implements the
			// interface, and a null result passes through the cast as null.
			object __RetVal = CallNative(Reference, "Get2DPainter", Get2DPainter0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CI2DPainter), "CalteVik::I2DPainter*", __Args);
			return (I2DPainter)__RetVal;
		}

		public virtual unsafe I3DPainter Get3DPainter()
		{
			object[] __Args = new object[] { };
			// Unlike the 2D and surface getters, the managed return type given here is the
			// interface I3DPainter rather than a wrapper class.
			object __RetVal = CallNative(Reference, "Get3DPainter", Get3DPainter1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(I3DPainter), "CalteVik::I3DPainter*", __Args);
			return (I3DPainter)__RetVal;
		}

		public virtual unsafe IChartDisplaySurface GetSurface()
		{
			object[] __Args = new object[] { };
			// CIChartDisplaySurface is the managed type named for the result, and the cast needs
			// it to implement IChartDisplaySurface.
			object __RetVal = CallNative(Reference, "GetSurface", GetSurface2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIChartDisplaySurface), "CalteVik::IChartDisplaySurface*", __Args);
			return (IChartDisplaySurface)__RetVal;
		}

		public virtual unsafe void Begin(ref ILayerFrame pILayerFrame, bool bKeepBuffer)
		{
			object[] __Args = new object[] { pILayerFrame, bKeepBuffer };
			CallNative(Reference, "Begin", Begin3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Only the layer frame is read back. bKeepBuffer is passed by value.
			pILayerFrame = (ILayerFrame)__Args[0];
		}

		public virtual unsafe void End()
		{
			object[] __Args = new object[] { };
			// The parameterless End uses list 5, the empty one, so this call and the
			// three-argument End both pass the native name "End".
			CallNative(Reference, "End", End5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void End(uint uWidth, uint uHeight, ref List<SByte> ImageData)
		{
			object[] __Args = new object[] { uWidth, uHeight, ImageData };
			CallNative(Reference, "End", End4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Only ImageData is read back. uWidth and uHeight at indices 0 and 1 are passed by
			// value and paired with the two "unsigned int" entries.
			ImageData = (List<SByte>)__Args[2];
		}

		public virtual unsafe bool Cancel()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "Cancel", Cancel6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void Clear()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "Clear", Clear7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void InitSmartClear()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "InitSmartClear", InitSmartClear8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SmartClear(bool bClear)
		{
			object[] __Args = new object[] { bClear };
			// bClear is passed by value, so nothing is read back after the call.
			CallNative(Reference, "SmartClear", SmartClear9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetLayerIsOpaque(bool bLayerIsOpaque)
		{
			object[] __Args = new object[] { bLayerIsOpaque };
			CallNative(Reference, "SetLayerIsOpaque", SetLayerIsOpaque10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetLayerIsOpaque()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetLayerIsOpaque", GetLayerIsOpaque11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void DecayBuffer()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "DecayBuffer", DecayBuffer12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetDecayFreeze(bool bDecayFreeze)
		{
			object[] __Args = new object[] { bDecayFreeze };
			CallNative(Reference, "SetDecayFreeze", SetDecayFreeze13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void IncrementUpdateCounter()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "IncrementUpdateCounter", IncrementUpdateCounter14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe uint GetMaxCounterValue()
		{
			object[] __Args = new object[] { };
			// The unboxing cast needs a boxed uint exactly, so a boxed int or any other type
			// throws InvalidCastException.
			object __RetVal = CallNative(Reference, "GetMaxCounterValue", GetMaxCounterValue15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
			return (uint)__RetVal;
		}
	}
}
