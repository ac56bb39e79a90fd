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

	public unsafe CILayer(CalteVik.ILayer* Arg)
	{ 
		Reference = Arg;
	} 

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

}//end class CILayer
}// end namespace DordeNia
