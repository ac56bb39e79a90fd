using System;
using System.Collections.Generic;
namespace DordeNia
{
    /// <summary>
    /// Wraps a raw pointer to the native colour map; any constructor can set it, and SetIFReference
    /// can replace it later.
    /// </summary>
    public unsafe class CIColorMap : CWrapperHelper, IColorMap
    {
        public CalteVik.IColorMap* Reference;
         /// <summary>
         /// Starts with a null pointer, so Reference points nowhere until SetIFReference attaches a
         /// native object.
         /// </summary>
         public unsafe CIColorMap()
        {
            // The flag turns true only after the assignment completes, so the finally block calls
            // Dispose(true) only when the try body was left by an exception.
            bool handler_flag = false;
            try
            {        Reference = (CalteVik.IColorMap*)0;
                handler_flag=true;
            }
            finally
            {
                if (handler_flag == false)
                    Dispose(true);
            }
        }
         /// <summary>
         /// The handle is taken as it is, so IntPtr.Zero yields a null Reference.
         /// </summary>
         public unsafe CIColorMap(System.IntPtr Arg)
        {
            bool handler_flag = false;
            try
            {        Reference = (CalteVik.IColorMap*)Arg.ToPointer();
                handler_flag=true;
            }
            finally
            {
                if (handler_flag == false)
                    Dispose(true);
            }
        }
         public unsafe CIColorMap(CalteVik.IColorMap* Arg)
        {
            bool handler_flag = false;
            try
            {        Reference = Arg;
                handler_flag=true;
            }
            finally
            {
                if (handler_flag == false)
                    Dispose(true);
            }
        }
        /// <summary>
        /// Only the stored pointer changes; the previous one is overwritten with no call made on
        /// it.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IColorMap* Arg)
        {
            Reference = Arg;        }
/// <summary>
/// Each Signature method returns a new list of native parameter type names in call order; an empty
/// list means the operation takes no arguments. The number in each name counts up from 0 in
/// declaration order.
/// </summary>
private List<String> BaseObject0_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> ContextGroup1_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> DisplayObject2_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> BufferDisplayObject3_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
/// <summary>
/// Each setter lists one parameter; the palette and the X, Y and colour data all pass as char*.
/// </summary>
private List<String> SetColorPalette4_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("char*");
    return functionparams;
}
private List<String> GetColorPalette5_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetDataReductionMode6_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("CalteVik::IColorMap::DataReductionMode");
    return functionparams;
}
private List<String> GetDataReductionMode7_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetDataInterpolationMode8_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("CalteVik::IColorMap::DataInterpolationMode");
    return functionparams;
}
private List<String> GetDataInterpolationMode9_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetDataInterpolationDotSize10_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("int");
    return functionparams;
}
private List<String> GetDataInterpolationDotSize11_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetExtendAtEdges12_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("bool");
    return functionparams;
}
private List<String> GetExtendAtEdges13_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetXData14_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("char*");
    return functionparams;
}
private List<String> GetXData15_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetYData16_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("char*");
    return functionparams;
}
private List<String> GetYData17_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetColorData18_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("char*");
    return functionparams;
}
private List<String> GetColorData19_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
private List<String> SetPerformanceOptimization20_Signature()
{
    List<string> functionparams = new List<string>();
    functionparams.Add("CalteVik::IColorMap::PerformanceOptimization");
    return functionparams;
}
private List<String> GetPerformanceOptimization21_Signature()
{
    List<string> functionparams = new List<string>();
    return functionparams;
}
    }
}
