using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
  //  Figure for an interactive zoom rectangle.
  public interface IZoomRect
  {
#region Direct Interface Methods

    /// <summary>
    /// An interactive zoom rectangle. Position methods work in normalized coordinates as floats and
    /// value methods in data coordinates as doubles. To save the rectangle for later restore, use
    /// the Get*Zoom* variants, which still work when the corners are inverted.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Returns the SmartPointer of the ContextGroup.*/
    CSmartPtr_CContextGroup_IContextGroup ContextGroup();

    /*Returns the SmartPointer of the DisplayObject.*/
    CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

    /*Returns the SmartPointer of the LayoutableObject.*/
    CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

    /*Sets the id of the LineStyle which is used for the border of the rectangle.
    Parameters:
    pStyleId		Id of the line style.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetLineStyle(String pStyleId);

    /*Gets the id of the LineStyle which is used for the border of the ractangle.
    Returns ID of the line style.
    */
    String GetLineStyle();

    /*Sets the id of the FillStyle which is used for the fill color of the rectangle.
    Parameters:
    pStyleId		Id of the fill style.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetFillStyle(String pStyleId);

    /*Gets the id of the FillStyle which is used for the fill color of the rectangle.
    Returns ID of the fill style.
    */
    String GetFillStyle();

    /*Sets the position of the zoom rectangle inside of the NormalizedCoordinateSystem.
    Parameters:
    pos1	Top left position of the rectangle inside of the NormalizedCoordinateSystem.
    pos2	Bottom right position of the rectangle inside of the NormalizedCoordinateSystem.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetPosition(ref CPoint_float pos1, ref CPoint_float pos2);

    /*Gets the position of the zoom rectangle inside of the NormalizedCoordinateSystem.
    Parameters:
    pos1		Top left position of the rectangle inside of the NormalizedCoordinateSystem.
    pos2		Bottom right position of the rectangle inside of the NormalizedCoordinateSystem.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetPosition(ref CPoint_float pos1, ref CPoint_float pos2);

    /*Get the position of the zoom rect. This method can handle the case, that the rectangle is upside down. You need this information,
    when you want to restore a configuration file and want to set the zoom rectangle to the last position.
    Parameters:
    top left position of the ZoomRect in form of a CPoint
    bottom right position of the ZoomRect in form of a CPoint
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetZoomPosition(ref CPoint_float leftTop, ref CPoint_float rightBottom);

    /*Sets the values of the zoom rectangle inside of the NormalizedCoordinateSystem.
    Parameters:
    pos1	Top left position of the rectangle inside of the NormalizedCoordinateSystem.
    pos2	Bottom right position of the rectangle inside of the NormalizedCoordinateSystem.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetValues(ref CPoint_double pos1, ref CPoint_double pos2);

    /*Gets the values of the zoom rectangle inside of the NormalizedCoordinateSystem.
    Parameters:
    val1		Top left position of the rectangle inside of the NormalizedCoordinateSystem.
    val2		Bottom right position of the rectangle inside of the NormalizedCoordinateSystem.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetValues(ref CPoint_double val1, ref CPoint_double val2);

    /*Get the values of the zoom rect. This method can handle the case, that the rectangle is upside down. You need this information,
    when you want to restore a configuration file and want to set the zoom rectangle to the last position.
    Parameters:
    top left position of the ZoomRect in form of a CPoint
    bottom right position of the ZoomRect in form of a CPoint
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetZoomValues(ref CPoint_double leftTop, ref CPoint_double rightBottom);

    /*Sets the blocking of the zoom rectangle.
    Parameters:
    eBlocking		Blocking enumeration value.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetBlocking(Blocking eBlocking);

    /*Gets the blocking of the zoom rectangle.
    Returns Blocking enumeration value.
    */
    Blocking GetBlocking();

    /*Sets the zoom mode which indicates which coordinates should be zoomed.
    Parameters:
    eZoomMode		ZoomMode enumeration value.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetZoomMode(ZoomMode eZoomMode);

    /*Gets the zoom mode which indicates which coordinates should be zoomed.
    Returns ZoomMode enumeration value.
    */
    ZoomMode GetZoomMode();

    /*Set inverted draw mode of the ZoomRect.*/
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetInvertedDrawMode([MarshalAs(UnmanagedType.U1)] bool bInvertedDrawMode);

    /*Get inverted draw mode of the ZoomRect.*/
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetInvertedDrawMode();

    /*Sets the id of the LineStyle which is used for the outer border of the rectangle.
    Parameters:
    pStyleId		Id of the line style.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetOuterBorderStyle(String pStyleId);

    /*Gets the id of the LineStyle which is used for the outer border of the ractangle.
    Returns ID of the line style.
    */
    String GetOuterBorderStyle();

#endregion
  }
}
