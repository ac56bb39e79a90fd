using System.Runtime.InteropServices;
using System.Collections.Generic;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
  // Extension of the old Scale object, where the min/max is changeable.
  public interface IScaleExt
  {
#region Direct Interface Methods

    /// <summary>
    /// Gives access to the shared base object. The other interfaces here expose the same accessor.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Returns the scale of the ScaleExt object.*/
    CSmartPtr_CScale_IScale Scale();

    /* Sets the minimum value and the maximum value of a scale. Also the scale type can be specified.
       Parameters:
       dScaleMin	 Value for minimum value of a scale
       dScaleMax	 Value for maximum value of a scale
       eScaleType		Scale type. With this parameter a linear, logarithmic, or monotonic increasing or decreasing scale can be chosen
       Returns true, if the new chosen values could be adapted. false otherwise. 
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetScale(double dScaleMin, double dScaleMax, ScaleType eScaleType);

    /* Gets the currently used scale type which is set by function SetScale().
       Return is one of the scale types linear, logarithmic, or monotonic increasing or decreasing.
    */
    ScaleType GetScaleType();

    /* Gets the minimum value of the scale range which is set by function SetScale().
       Return is the value for the minimum of the scale.
    */
    double GetScaleMin();

    /* Gets the maximum value of the scale range which is set by function SetScale().
       Return is the value for the maximum of the scale. 
    */
    double GetScaleMax();

    /* Checks whether the scale is descending which means whether the start value is bigger than the end value. e.g. (+200dBm down to 0dBm).
       Returns true, if the scale is descending, false otherwise.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool IsDescending();

    /// <summary>
    /// Sets scale gaps for splitting an axis into "interrupted" sections. An empty vector removes any gaps.
    /// The gap values must be given as pairs, where the first value indicates the starting point and the
    /// second the ending point of the gap.
    /// </summary>
    /// <param name="vScaleGaps"></param>
    /// For example let us assume an x axis with the range [0,1000]. In order to create an axis
    /// with symmetric breaks around 200 and 800, first a new scale extension is created with
    /// ``SetScaleMinMax(0,1000,eScaleTypeLinear)``. Then the scale gaps for the two breaks are
    /// added: ``{180,200}, {800,820}``. The axis is hence shown as: [0,180]gap[200,800]gap[820,1000].
    /// Notice that the break-size of this axis now changes such that the text remains equidistant.
    /// The relation of lengthes --inside the stretched section, but also between scale sections--
    /// changes, such that the tick label precisions of the break sections are preserved.
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetScaleGaps(ref List<double> vScaleGaps);

    /// <summary>
    /// Returns a vector with all scale gaps, ordered by gap values. The gap values are given as pairs, where
    /// the first value indicates the starting point and the second the ending point of the gap.
    /// </summary>
    /// <param name="vScaleGaps"></param> 
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetScaleGaps(ref List<double> vScaleGaps);

    /// <summary>
    /// Adds a new scale gap for splitting an axis into "interrupted" sections.
    /// </summary>
    /// <param name="dGapMin"></param> starting point of the gap
    /// <param name="dGapMax"></param> ending point of the gap
    [return: MarshalAs(UnmanagedType.U1)]
    bool AddScaleGap(double dGapMin, double dGapMax);

    /// <summary>
    /// This method allows to define a list of two tuples (tick value, slope value) which will be
    /// used in the ScaleSegment feature to change axis properties dependent on the current value.
    /// </summary>
    /// <param name="vScaleSegments"></param> 
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetScaleSegments(ref List<double> vScaleSegments);

    /// <summary>
    /// Returns the list of 2-tuples (tick value, slope value) containing the values which
    /// define breaking points for a scale segment. 
    /// </summary>
    /// <param name="vScaleSegments">The output: a list of double containing tick values and the minimum recorded slope which is used
    /// from this segment on.</param>
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetScaleSegments(ref List<double> vScaleSegments);

    /// <summary>
    /// This method allows to define a list of 2-tuples of values, where the first value is a scale tick
    /// and the second value is its corresponding slope value.
    /// </summary>
    /// <param name="vScaleSegmentsWithSlopes"></param>
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetScaleSegmentsWithSlopes(ref List<double> vScaleSegmentsWithSlopes);

    /// <summary>
    /// Returns the list of 2-tuples of values, where the first value is a scale tick and the second
    /// value is its corresponding slope value. 
    /// </summary>
    /// <param name="vScaleSegmentsWithSlopes"></param>
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetScaleSegmentsWithSlopes(ref List<double> vScaleSegmentsWithSlopes);

#endregion
  }   
}
