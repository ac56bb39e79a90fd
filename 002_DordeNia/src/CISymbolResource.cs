using System;
using System.Collections.Generic;

namespace DordeNia
{
 /** \addtogroup WFCWrapper
  *  @{
  */
/// <summary>ISymbolResource</summary>
 public  class CISymbolResource: CWrapperHelper , ISymbolResource
 { 
/// <summary>
/// Stored as given, with no copy, so the native object must stay valid while this wrapper uses it.
/// </summary>
public unsafe CalteVik.ISymbolResource* Reference;
 //CTOR 
public unsafe CISymbolResource()
{
  bool noError = false;
   try{
    // Reference stays null until SetIFReference supplies a pointer.
    Reference = null; noError = true;
  }finally{ if(!noError ) this.Dispose( true); }
}

 //The ctor that accepts a pointer 
public unsafe CISymbolResource(IntPtr Arg)
{
  bool noError = false;
   try{
   // Unlike CRect_float, the pointer is taken directly, not passed through CopyObject.
   Reference = ( CalteVik.ISymbolResource*)Arg.ToPointer();  noError = true;
  }finally{ if(!noError ) this.Dispose(true); }
}

 //CTOR
public unsafe CISymbolResource(CalteVik.ISymbolResource* Arg)
{
  bool noError = false;
   try{
   Reference = Arg;  noError = true;
  }finally{ if(!noError ) this.Dispose(true); }
}


//Propogate IFReference  
public unsafe void  SetIFReference(CalteVik.ISymbolResource* Arg)
{
	// Overwrites Reference; the previous pointer is not released here.
	Reference =  Arg;
}

private List<string>  BaseObject0_Signature()
{
return new List<string>();
}

private List<string>  GetSymbolType1_Signature()
{
return new List<string>();
}

private List<string>  SetSymbolType2_Signature()
{
  List<string> l = new List<string>();
  // The enum type is nested in the native interface.
  l.Add("CalteVik::ISymbolResource::SymbolType");
 return l;
}

private List<string>  GetDrawSymbolCentered3_Signature()
{
return new List<string>();
}

private List<string>  SetDrawSymbolCentered4_Signature()
{
  List<string> l = new List<string>();
  l.Add("bool");
 return l;
}

private List<string>  GetSize5_Signature()
{
return new List<string>();
}

private List<string>  SetSize6_Signature()
{
  List<string> l = new List<string>();
  l.Add("CalteVik::CQuantity");
 return l;
}

private List<string>  GetCurrentPixelSize7_Signature()
{
return new List<string>();
}

private List<string>  SetSizeScaleFactor8_Signature()
{
  List<string> l = new List<string>();
  l.Add("double");
 return l;
}

private List<string>  GetSizeScaleFactor9_Signature()
{
return new List<string>();
}

 #region METHODS
 #endregion
 }
/** @}*/ // end of group 
}// DordeNia
