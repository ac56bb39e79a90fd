using System;
using System.Collections.Generic;


namespace DordeNia 
{

  
// ### Managed interface for IScale ######################################################################



public class CIScale : CWrapperHelper, IScale

{
  /// <summary>
  /// Native object this wrapper forwards to. It stays null until a constructor or SetIFReference
  /// assigns it.
  /// </summary>
  public unsafe CalteVik.IScale* Reference;


  ///<summary>Creates an instance</summary>

  public unsafe CIScale()
  {
    // Starts as a null pointer, not bound to any native object.
    Reference = (CalteVik.IScale*) 0;
  }

  ///<summary>Creates an instance based on a reference of an existing instance</summary>
  ///<param name = "Arg">pointer to existing instance</param>

  public unsafe CIScale(IntPtr Arg)
  { 
    // IntPtr.Zero gives the same null reference as the parameterless constructor. Only the address
    // is stored; this code neither copies nor releases the native object.
    Reference = (CalteVik.IScale*) Arg.ToPointer();
  }


   ///<summary>Creates an instance based on a reference of an existing instance</summary>
   ///<param name = "Arg">pointer to existing instance</param>
  public unsafe CIScale(CalteVik.IScale* Arg)
  { 
    Reference = Arg;
  }


  /// <summary>
  /// Rebinds the wrapper to another native object without touching the previous one.
  /// </summary>
  public unsafe void SetIFReference(CalteVik.IScale* Arg)
  {
    Reference = Arg;
  }
  /// <summary>
  /// Each signature method builds a new list on every call. An empty list means the native call
  /// takes no parameters.
  /// </summary>
  private List<string> BaseObject0_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// Entries follow native parameter order: two doubles, then the scale type enum. Reordering them
  /// breaks the match with the native call.
  /// </summary>
  private List<string> SetScale1_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    Args.Add("double");
    Args.Add("CalteVik::ICoreTypes::ScaleType");
    return Args;
  }

  private List<string> GetScaleType2_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> GetDisplayScaleType3_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> GetScaleMin4_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> GetScaleMax5_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetPeriod6_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    return Args;
  }

  private List<string> GetPeriod7_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> SetRefPoint8_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    return Args;
  }

  private List<string> GetRefPoint9_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  private List<string> GetPeriodLimits10_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    Args.Add("double");
    Args.Add("double");
    return Args;
  }

  private List<string> MapValueToPeriodNr11_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    Args.Add("double");
    Args.Add("double");
    return Args;
  }

  private List<string> IsDescending12_Signature()
  {

    List<string> Args = new List<string>();
    return Args;
  }

  /// <summary>
  /// Unlike the other getters here, this one takes parameters: two doubles.
  /// </summary>
  private List<string> GetLimitsOfScaleType13_Signature()
  {

    List<string> Args = new List<string>();
    Args.Add("double");
    Args.Add("double");
    return Args;
  }

} // CIScale

} // DordeNia
