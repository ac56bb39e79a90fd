using System;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
  /// <summary>
  /// A symbol drawn from SVG text, with an optional area for text placed inside the marker. Until
  /// the first render, GetCurrentPixelSize is not exact.
  /// </summary>
  public interface ISymbolResourceSvg
  {
#region Direct Interface Methods

    /// <summary>
    /// Gives access to the shared base object.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Returns the SmartPointer of the SymbolResource.
    Returns CSmartPtr_CSymbolResource_ISymbolResource.*/
    CSmartPtr_CSymbolResource_ISymbolResource SymbolResource();

    /*Sets the symbol size.
    Parameters:
    size		Quantity containing the new symbol size.
    */
    void SetSize(ref CQuantity size);

    /*Gets the symbol size.
    Returns Quantity containing the symbol size.
    */
    CQuantity GetSize();

    /*Gets the current pixel-size dependend on the DPI of the monitor and the symbol's size
       * The returned value will not be exact until the chart has rendered at least once.
    Returns Pixel size of the Symbol in pixels.
    */
    Int32 GetCurrentPixelSize();

    /*Sets the svg content.
    Parameters:
    sSvgContent		The svg content as a string.
    */
    void SetSvgContent(ref String sSvgContent);

    /*Gets the svg content.
    Returns the svg content as a string. If no svg content is stored, an empty string is returned.
    */
    String GetSvgContent();

    /*Sets the text area which is used for text applied to the marker
    Parameters
    rTextArea    Rectangle to be used for text*/
    void SetTextArea(ref CRect_float rTextArea);

    /*Returns the currently used rectangle for the marker text*/
    CRect_float GetTextArea();

    /*Sets the alignment of text applied to the marker*
    Parameters
    eTextAlignment   Alignment to be used for text*/
    void SetTextAlignment(TextAlignment eTextAlignment);

    /*Returns the currently used alignment enum for the marker text*/
    TextAlignment GetTextAlignment();

    /*Sets the orientation/ writing head of the marker text
    Parameters:
    eTextOrientation Orientation of the marker text*/
    void SetTextOrientation(RenderTextOrientation eTextOrientation);

    /*Returns the orientation/ writing head of the marker text*/
    RenderTextOrientation GetTextOrientation();

#endregion
  }
}
