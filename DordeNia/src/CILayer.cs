/*
 * Exposes a native layer through the managed ILayer interface by sending every query through the
 * inherited CallNative helper. Each public method builds an empty argument array and gets an empty
 * signature list from its private helper. It passes these to CallNative along with the stored
 * Reference, the native method name, the reflected calling method, the managed result type and the
 * native type text, then casts the boxed result. Reference is read on each call, so it must be set
 * before any query.
 */
using System;
using System.Collections.Generic; 
using System.Windows.Forms;

/*  Chartdisplay CLI Interface Wrapper for ILayer 
*/
namespace DordeNia 
{	
public unsafe partial class CILayer : CWrapperHelper, ILayer
{	
	/// <summary>
	/// Raw pointer to the native layer; this wrapper never allocates or frees it, so whoever
	/// supplies it keeps ownership and must keep it alive while the wrapper is used.
	/// </summary>
	public unsafe CalteVik.ILayer* Reference;

	// Construction
	public unsafe CILayer()
	{ 
		// A default-constructed wrapper holds no layer until SetIFReference is called.
		Reference = null;
	}

	public unsafe CILayer(System.IntPtr Arg)
	{ 
		// The handle is reinterpreted without checking; a zero handle yields a null Reference.
		Reference = (CalteVik.ILayer*)Arg.ToPointer();
	}            

	/// <summary>
	/// Stores the pointer as given, with the same ownership rule as the field.
	/// </summary>
	public unsafe CILayer(CalteVik.ILayer* Arg)
	{ 
		Reference = Arg;
	} 

	/// <summary>
	/// Rebinds the wrapper, and every later call goes to the new layer. The previous pointer is
	/// only overwritten, never released.
	/// </summary>
	public unsafe void SetIFReference(CalteVik.ILayer* Arg)
	{ 
		Reference = Arg;
	}

	private List<string> GetSurface0_Signature()
	{
		// Each query here takes no arguments, so its signature list is returned empty.
		List<string> Signature = new List<string>(); 
		return Signature;
	}

	private List<string> GetDestinationRect1_Signature()
	{
		List<string> Signature = new List<string>(); 
		return Signature;
	}

	private List<string> LayerInfoChanged2_Signature()
	{
		List<string> Signature = new List<string>(); 
		return Signature;
	}

	private List<string> GetLayerBufferMode3_Signature()
	{
		List<string> Signature = new List<string>(); 
		return Signature;
	}

	private List<string> IsLayerEmpty4_Signature()
	{
		List<string> Signature = new List<string>(); 
		return Signature;
	}

	private List<string> IsLayerOpaque5_Signature()
	{
		List<string> Signature = new List<string>(); 
		return Signature;
	}

	private List<string> GetChangeCounter6_Signature()
	{
		List<string> Signature = new List<string>(); 
		return Signature;
	}

	private List<string> GetId7_Signature()
	{
		List<string> Signature = new List<string>(); 
		return Signature;
	}

	public virtual unsafe IChartDisplaySurface GetSurface()
	{
		// The array stays empty to match the empty signature list.
		object[] __Args = new object[] { };
		// The concrete wrapper class is passed as the result type, while the caller receives it
		// through the interface cast.
		object __RetVal = CallNative(Reference, "GetSurface", GetSurface0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIChartDisplaySurface), "CalteVik::IChartDisplaySurface*", __Args);
		return (IChartDisplaySurface)__RetVal;
	}

	public virtual unsafe CRect_int GetDestinationRect()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetDestinationRect", GetDestinationRect1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CRect_int), "CalteVik::CRect<int>", __Args);
		return (CRect_int)__RetVal;
	}

	public virtual unsafe void LayerInfoChanged()
	{
		object[] __Args = new object[] { };
		// With typeof(void) as the result type, any value CallNative returns is ignored.
		CallNative(Reference, "LayerInfoChanged", LayerInfoChanged2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
	}

	public virtual unsafe LayerBufferMode GetLayerBufferMode()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "GetLayerBufferMode", GetLayerBufferMode3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(LayerBufferMode), "CalteVik::ILayerDescription::LayerBufferMode", __Args);
		return (LayerBufferMode)__RetVal;
	}

	public virtual unsafe bool IsLayerEmpty()
	{
		object[] __Args = new object[] { };
		// Unboxing to bool throws if the boxed result is null or of another type.
		object __RetVal = CallNative(Reference, "IsLayerEmpty", IsLayerEmpty4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe bool IsLayerOpaque()
	{
		object[] __Args = new object[] { };
		object __RetVal = CallNative(Reference, "IsLayerOpaque", IsLayerOpaque5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
		return (bool)__RetVal;
	}

	public virtual unsafe UInt32 GetChangeCounter()
	{
		object[] __Args = new object[] { };
		// The native unsigned int maps to UInt32, and the unboxing cast needs that exact boxed
		// type.
		object __RetVal = CallNative(Reference, "GetChangeCounter", GetChangeCounter6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
		return (UInt32)__RetVal;
	}

	public virtual unsafe string GetId()
	{
		object[] __Args = new object[] { };
		// The native char* maps to string, so a null result comes back as null instead of
		// throwing.
		object __RetVal = CallNative(Reference, "GetId", GetId7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
		return (string)__RetVal;
	}
}//end class CILayer
}// end namespace DordeNia
