using System;
using System.Collections.Generic;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
	// Text rectangle with lines.
  public interface ITextRectangle
  {
#region Direct Interface Methods

    /// <summary>
    /// Each list setter here holds one entry per text line. Lists set together are expected to have
    /// the same length as the texts, so the line at index i takes font i, offset i and visibility
    /// i.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Returns the SmartPointer of the ContextGroup.*/
    CSmartPtr_CContextGroup_IContextGroup ContextGroup();

    /*Returns the SmartPointer of the DisplayObject.*/
    CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

    /*Returns the SmartPointer of the LayoutableObject.*/
    CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

    /*Returns the SmartPointer of the Rectangle.*/
    CSmartPtr_CRectangle_IRectangle Rectangle();

#region Text

    /*Sets a list of Strings.
    Parameters:
    vect		List of Strings.
    */
    void SetTexts(ref List<String> vect);

    /*Gets a list of Strings.
    Parameters:
    vect		List of Strings.
    */
    void GetTexts(ref List<String> vect);

    /*Sets a list of Strings.
    Parameters:
    vect		List of Strings.
    */
    void SetTextAbbreviations(ref List<String> vect);

    /*Gets a list of Strings.
    Parameters:
    vect		List of Strings.
    */
    void GetTextAbbreviations(ref List<String> vect);

    /*Sets a list of fonts.
    Parameters:
    vect		List of fonts.
    */
    void SetTextFonts(ref List<String> vect);

    /*Gets a list of fonts.
    Parameters:
    vect		List of fonts.
    */
    void GetTextFonts(ref List<String> vect);

    /*Sets a font.
    Parameters:
    pId	Id of the font.
    */
    void SetTextFont(String pId);

    /*Gets a font.
    Returns Id of the font.
    */
    String GetTextFont();

    /*Sets a list of types.
    Parameters:
    vect		List of types.
    */
    void SetTextStyles(ref List<String> vect);

    /*Gets a list of types.
    Parameters:
    vect		List of types.
    */
    void GetTextStyles(ref List<String> vect);

    /*Sets a type.
    Parameters:
    pId	Id of the type.
    */
    void SetTextStyle(String pId);

    /*Gets a type.
    Returns Id of the type.
    */
    String GetTextStyle();

    /*Sets a list of horizontal alignments.
    Parameters:
    vect		List of horizontal alignments.
    */
    void SetTextHorizontalAlignments(ref List<System.Int32> vect);

    /*Gets a list of horizontal alignments.
    Parameters:
    vect		List of horizontal alignments.
    */
    void GetTextHorizontalAlignments(ref List<System.Int32> vect);

    /*Sets a horizontal alignment.
    Parameters:
    eHAlignment		Horizontal alignment enumeration value.
    */
    void SetTextHorizontalAlignment(TextHorizontalAlignment eHAlignment);

    /*Gets a horizontal alignment.
    Returns horizontal alignment enumeration value.
    */
    TextHorizontalAlignment GetTextHorizontalAlignment();

    /*Sets a list of vertical alignments.
    Parameters:
    vect		List of vertical alignments.
    */
    void SetTextVerticalAlignments(ref List<System.Int32> vect);

    /*Gets a list of vertical alignments.
    Parameters:
    vect		List of vertical alignments.
    */
    void GetTextVerticalAlignments(ref List<System.Int32> vect);

    /*Sets a vertical alignment.
    Parameters:
    eVAlignment		Vertical alignment enumeration value.
    */
    void SetTextVerticalAlignment(TextVerticalAlignment eVAlignment);

    /*Gets a vertical alignment.
    Returns vertical alignment enumeration value.
    */
    TextVerticalAlignment GetTextVerticalAlignment();

    /*Sets the text orientation.
    Parameters:
    orientation		Orientation enumeration value.
    */
    void SetTextOrientation(TextOrientation orientation);

    /*Gets the text orientation.
    Returns orientation enumeration value.
    */
    TextOrientation GetTextOrientation();
#endregion

#region Text frame

    /*Sets a list of style ids for the text frame.
    Parameters:
    vect		List of style ids.
    */
    void SetTextFrameStyles(ref List<String> vect);

    /*Gets a list of style ids for the text frame.
    Parameters:
    vect		List of style ids.
    */
    void GetTextFrameStyles(ref List<String> vect);

    /*Sets the background of this object to specific dimensions. The text area will not be extended to this value, the
       background area, however, will have the given size.
       One can distension the background area to the left, top, right and bottom of the text box assuming the following situation
       <code>
          |--------------------------------------|
          |           | extended top             |
          |extended   |                          |
          | left      |     text box             |
          |<--------->|                          |
          |           |                          |
          |--------------------------------------|
                              extended          
                              right       
       </code>

       It is also possible to give negative values. Doing that, the background will be reduced in dimension
       by the given values.
       CQuantity has to have a unit which is in LayoutableObject::GetLinearUnits(). 
    */
    void SetTextExtendedBackground(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

    /*Returns the dimensions of the extended background area of this object setted with a call
       of SetTextExtendedBackground
    */
    void GetTextExtendedBackground(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom);

    /*Sets the offset between the different text lines of the TextRectangle.
    Parameters:
    qOffset		   CQuantity with offset in the unit of the NormCoordSys.
    */
    void SetLineOffset(ref CQuantity qOffset);

    /*Gets the offset between the different text lines of the TextRectangle.
    Returns CQuantity with offset in the unit of the NormCoordSys.
    */
    CQuantity GetLineOffset();

    /*Sets the horizontal offset for the different text lines of the TextRectangle.
    Parameters:
    offsets	The horizontal offsets which are used to increment x position of each text line.
    */
    void SetTextHorizontalOffsets(ref List<CQuantity> offsets);

    /*Gets the horizontal offset for the different text lines of the TextRectangle.
    Parameters:
    offsets	The horizontal offsets which are used to increment x position of each text line.
    */
    void GetTextHorizontalOffsets(ref List<CQuantity> offsets);

    /*Sets the vertical offset for the different text lines of the TextRectangle.
    Parameters:
    offsets	The vertical offsets which are used to increment y position of each text line.
    */
    void SetTextVerticalOffsets(ref List<CQuantity> offsets);

    /*Gets the vertical offset for the different text lines of the TextRectangle.
    Parameters:
    offsets	The vertical offsets which are used to increment y position of each text line.
    */
    void GetTextVerticalOffsets(ref List<CQuantity> offsets);

    /*Sets a boolean if the corresponding text line should be shown or not.
    Parameters:
    visibles	a vector with booleans
    */
    void SetTextVisibles(ref List<bool> visibles);

    /*Gets a vector with booleans, which show if the corresponding text line is shown or not.
    Parameters:
    visibles	a vector with booleans.
    */
    void GetTextVisibles(ref List<bool> visibles); 

    /*Gets a vector with 32-bit-Ints, each containing the 2 bool of text visibiltiy*/
    void GetTextVisibilityInformation(ref List<Int32> visibles);
#endregion

#endregion
  }
}
