using System;
using System.Runtime.InteropServices;
using System.Collections.Generic;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
	// Default style resource container.
  public interface IStyleResource
  {
#region Direct Interface Methods

    /// <summary>
    /// Gives access to the shared base object.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Returns the foreground color of the style resource.*/
    CColor GetForeground();

    /*Returns the background color of the style resource.*/
    CColor GetBackground();

    /*Sets the foreground color of the style resource.
    Parameters:
    foregroundColor	Foreground color of the style resource.
    */
	void SetForeground(ref CColor foregroundColor);

    /*Sets the background color of the style resource.
    Parameters:
    backgroundColor	Background color of the style resource.
    */
    void SetBackground(ref CColor backgroundColor);

    /*Returns the line style of the style resource.*/
    LineStyle GetLineStyle();

    /*Returns the fill style of the style resource.*/
    FillStyle GetFillStyle();

    /*Sets the line style of the style resource.
    Parameters:
    eLineStyle		LineStyle enumeration value.
    */
    void SetLineStyle(LineStyle eLineStyle);

    /*Sets the fill style of the style resource.
    Parameters:
    eFillStyle		FillStyle enumeration value.
    */
    void SetFillStyle(FillStyle eFillStyle);

    /*Gets the width of the outline.*/
    CQuantity GetLineWidth();

    /*Sets the width of the outline.*/
    void SetLineWidth(ref CQuantity lineWidth);

    /*Sets the style id for a given modified style index.
    Parameters:
    uIndex	Index which is newly set.
    pStyleId	Style id which should be set.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetModifiedStyle(UInt32 uIndex, String pStyleId);

    /*Returns the style id for a given index.
    Parameters:
    uIndex	Index of the requested style id.
    Returns a style id.
    */
    String GetModifiedStyleId(UInt32 uIndex);

    /*Returns the style ids of all modified styles in the StyleResource
      This does not include the style itself.  
      Parameters:
      styleIdVector A list of modified style ids*/
    void GetModifiedStylesList(ref List<string> styleIdVector);

    /*Removes all modified styles.*/
    void RemoveModifiedStyles();

#endregion
  }
}
