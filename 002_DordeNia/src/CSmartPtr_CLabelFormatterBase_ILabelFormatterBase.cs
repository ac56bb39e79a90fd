using System.Collections.Generic;

namespace DordeNia
{
  // CLabelFormatterBase
  //
  public class	CSmartPtr_CLabelFormatterBase_ILabelFormatterBase  : CILabelFormatterBase
  {
    /// <summary>
    /// This field hides CILabelFormatterBase.Reference, so code holding this object as a
    /// CILabelFormatterBase reads the base field, not this one.
    /// </summary>
    unsafe public CalteVik.CSmartPtr<CalteVik.CLabelFormatterBase,CalteVik.ILabelFormatterBase>*	Reference;

    // Constructor stubs (a stub per signature)
    //
    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase0_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("char*");
      parameters.Add("CalteVik::CChartDisplay*");
      return parameters;
    }

    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase1_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("char*");
      parameters.Add("char*");
      parameters.Add("CalteVik::CChartDisplay*");
      return parameters;
    }

    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase2_Signature()
    {
      List<string> parameters = new List<string>();
      parameters.Add("CalteVik::CPtr*");
      return parameters;
    }

    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase3_Signature()
    {
      List<string> parameters = new List<string>();
      // This overload takes another smart pointer of the same type.
      parameters.Add("CalteVik::CSmartPtr<CalteVik::CLabelFormatterBase,CalteVik::ILabelFormatterBase>");
      return parameters;
    }

    private List<string>CSmartPtr_CLabelFormatterBase_ILabelFormatterBase4_Signature()
    {
      // An empty list marks the parameterless constructor.
      return new List<string>();
    }

    // Static method wrapper stub for 'Create'
    //
    private List<string>Create5_Signature()
    {
      // Create lists the same types, in the same order, as constructor stub 1.
      List<string> parameters = new List<string>();
      parameters.Add("char*");
      parameters.Add("char*");
      parameters.Add("CalteVik::CChartDisplay*");
      return parameters;
    }

    // Static method wrapper stub for 'Find'
    //
    private List<string>Find6_Signature()
    {
      // Find lists the same types, in the same order, as constructor stub 0.
      List<string> parameters = new List<string>();
      parameters.Add("char*");
      parameters.Add("CalteVik::CChartDisplay*");
      return parameters;
    }

    // Method wrapper stub for 'operator &'
    //
    private List<string>operator__ref7_Signature()
    {
      return new List<string>();
    }
  }
}
