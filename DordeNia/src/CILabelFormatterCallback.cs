/*
 * Forwards the three calls of a native callback interface through CallNative on the pointer held
 * in Reference: formatting one label, formatting a list of labels, and a termination notice, each
 * keyed by an integer cookie. The two formatting calls pass the caller's ref values through the
 * argument array and read the string or lists back from it after the call, so native output
 * reaches the caller only through that array.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace DordeNia
{
  /// <summary>
  /// Wraps a native CalteVik ILabelFormatterCallback by storing the given pointer. After the
  /// parameterless constructor, Reference is null until SetIFReference is called.
  /// </summary>
  public class	CILabelFormatterCallback  : CWrapperHelper, ILabelFormatterCallback
  {
    /// <summary>
    /// Acted on by every CallNative here. It is set by a constructor or by SetIFReference and never
    /// freed by this class.
    /// </summary>
    unsafe public CalteVik.ILabelFormatterCallback*	Reference;

    // Create a new Wrapper Instance and a wrapped object
    //
    unsafe public CILabelFormatterCallback() 
    {
      bool releaseInstance = false;
      try
      {
        Reference = null;
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Create a new Wrapper (legacy)
    //
    unsafe public CILabelFormatterCallback(System.IntPtr Arg) 
    {
      bool releaseInstance = false;
      try
      {
        // IntPtr.Zero gives a null Reference, the same state as the parameterless constructor.
        Reference = (CalteVik.ILabelFormatterCallback*) Arg.ToPointer();
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Create a new Wrapper from a pointer
    //
    unsafe public CILabelFormatterCallback(CalteVik.ILabelFormatterCallback* Arg) 
    {
      bool releaseInstance = false;
      try
      {
        Reference = Arg;
        releaseInstance = true;
      }
      finally
      {
        if (!releaseInstance)
        {
          base.Dispose(true);
        }
      }
    }

    // Set a new Wrapped Reference
    //
    unsafe public void SetIFReference(CalteVik.ILabelFormatterCallback* Arg)
    {
      Reference = Arg;
    }

    // Method wrapper stub for 'FormatLabel'
    //
    private List<string>FormatLabel0_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("int");
      parameters.Add("double");
      parameters.Add("double");
      parameters.Add("bool");
      // The label slot is a wide-character std::basic_string in its full template spelling; it
      // takes sLabel at index 4.
      parameters.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
      return parameters;
    }

    // Method wrapper stub for 'FormatLabelList'
    //
    private List<string>FormatLabelList1_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("int");
      parameters.Add("std::vector<double,std::allocator<double> >");
      parameters.Add("std::vector<double,std::allocator<double> >");
      parameters.Add("bool");
      // Vector of wide strings for vLabels, after the two double vectors and the bool.
      parameters.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
      return parameters;
    }

    // Method wrapper stub for 'LabelFormatterTerminated'
    //
    private List<string>LabelFormatterTerminated2_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("int");
      return parameters;
    }

    public virtual unsafe bool FormatLabel(Int32 iCallerCookie, double dResolution, double dValue, bool bPerDivision, ref string sLabel)
    {
      // sLabel goes in with its current value, which may be null.
      object[] __Args = new object[] { iCallerCookie, dResolution, dValue, bPerDivision, sLabel };
      object __RetVal = CallNative(Reference, "FormatLabel", FormatLabel0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      // Slot 4 is read back into sLabel: null stays null, and a non-string throws
      // InvalidCastException.
      sLabel = (string)__Args[4];
      return (bool)__RetVal;
    }

    public virtual unsafe bool FormatLabelList(Int32 iCallerCookie, ref List<double> vResolutions, ref List<double> vValues, bool bPerDivision, ref List<string> vLabels)
    {
      // The lists go in as the same references the caller holds, so any change made to those list
      // objects is visible to the caller even apart from the write-back below.
      object[] __Args = new object[] { iCallerCookie, vResolutions, vValues, bPerDivision, vLabels };
      object __RetVal = CallNative(Reference, "FormatLabelList", FormatLabelList1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
      // Slots 1, 2 and 4 are written back, so any of the three lists may come back as a different
      // object. The cookie and bPerDivision are inputs only.
      vResolutions = (List<double>)__Args[1]; vValues = (List<double>)__Args[2]; vLabels = (List<string>)__Args[4];
      return (bool)__RetVal;
    }

    public virtual unsafe void LabelFormatterTerminated(Int32 iCallerCookie)
    {
      object[] __Args = new object[] { iCallerCookie };
      // Only the cookie is passed, and nothing is read back.
      CallNative(Reference, "LabelFormatterTerminated", LabelFormatterTerminated2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }
  }
}
