using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
  /// <summary>
  /// A small copy of a reference coordinate system that shows the current viewport. Sizes and
  /// offsets are fractions of the reference system, so 0.25 with 0.25 uses a quarter of its width
  /// and height.
  /// </summary>
  public interface IZoomOverview
  {
#region Direct Interface Methods

    /// <summary>
    /// Gives access to the shared base object.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Returns the SmartPointer of the ContextGroup.*/
    CSmartPtr_CContextGroup_IContextGroup ContextGroup();

    /*Returns the SmartPointer of the DisplayObject.*/
    CSmartPtr_CDisplayObject_IDisplayObject DisplayObject();

    /*Returns the SmartPointer of the LayoutableObject.*/
    CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject();

    /*Sets the id of the NormalizedCoordinateSystem which is used as reference for the ZoomOverview.
    Parameters:
    cRefCoordSystemId		String with the id of the NormalizedCoordinateSystem.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetRefCoordSystem(String cRefCoordSystemId);

    /*Gets the id of the NormalizedCoordinateSystem which is used as reference for the ZoomOverview.
    */
    String GetRefCoordSystem();

    /*Sets the relative size of the ZoomOverview to the size of the NormalizedCoordinateSystem.
    Parameters:
    fWidth		Width of the ZoomOverview.
    fHeight		Height of the ZoomOverview.
    */
    void SetRelativeSize(float fWidth, float fHeight);

    /*Gets the relative size of the ZoomOverview to the size of the NormalizedCoordinateSystem.
    Parameters:
    fWidth		Width of the ZoomOverview.
    fHeight		Height of the ZoomOverview.
    */
    void GetRelativeSize(ref float fWidth, ref float fHeight);

    /*Sets the relative offset of the left side and the top of the of the ZoomOverview to the size of the NormalizedCoordinateSystem.
    Parameters:
    fRelativeOffsetX		Left side of the NormalizedCoordinateSystem.
    fRelativeOffsetY		Top  of the NormalizedCoordinateSystem.
    */
    void SetRelativeOffset(float fRelativeOffsetX, float fRelativeOffsetY);

    /*Gets the relative offset of the left side and the top of the of the ZoomOverview to the size of the NormalizedCoordinateSystem.
    Parameters:
    fRelativeOffsetX		Left side of the NormalizedCoordinateSystem.
    fRelativeOffsetY		Top  of the NormalizedCoordinateSystem.
    */
    void GetRelativeOffset(ref float fRelativeOffsetX, ref float fRelativeOffsetY);

    /*Sets the flag whether the traces should be shown inside of the ZoomOverview or not.
    Parameters:
    bShowTraces		true, shows the traces inside of the view.
    */
    void SetShowTraces([MarshalAs(UnmanagedType.U1)] bool bShowTraces);

    /*Gets the flag whether the traces should be shown inside of the ZoomOverview or not.
    Returns true, shows the traces inside of the view.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetShowTraces();

    /*Sets the flag whether the markers should be shown inside of the ZoomOverview or not.
    Parameters:
    bShowMarkers	true, shows the markers inside of the view.
    */
    void SetShowMarkers([MarshalAs(UnmanagedType.U1)] bool bShowMarkers);

    /*Gets the flag whether the markers should be shown inside of the ZoomOverview or not.
    Returns true, shows the markers inside of the view.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetShowMarkers();

    /*Sets the flag whether markers should be shrinked to fit into the diagram area.
    Parameters:
    bShrinkSymbols		true, shrinks the markers such that they fit.
    */
    void SetShrinkSymbols([MarshalAs(UnmanagedType.U1)] bool bShrinkSymbols);

    /*Gets the flag whether markers should be shrinked to fit into the diagram area.
    Returns bool whether view is to shrink or not.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetShrinkSymbols();

    /*Sets the id of the FillStyle which is used for the fill color of the diagram area.
    Parameters:
    pStyleId		Id of the fill style.
    */
    void SetDiagramFillStyle(String pStyleId);

    /*Gets the id of the FillStyle which is used for the fill color of the diagram area.
    Returns ID of the fill style.
    */
    String GetDiagramFillStyle();

    /*Sets the id of the LineStyle which is used for the border of the diagram area.
    Parameters:
    pStyleId		Id of the line style.
    */
    void SetDiagramBorderStyle(String pStyleId);

    /*Gets the id of the LineStyle which is used for the border of the diagram area.
    Returns ID of the line style.
    */
    String GetDiagramBorderStyle();

    /*Sets the id of the FillStyle which is used for the fill color of the ZoomOverview when it is active.
    Parameters:
    pStyleId		Id of the fill style.
    */
    void SetViewportFillStyle(String pStyleId);

    /*Gets the id of the FillStyle which is used for the fill color of the ZoomOverview when it is active.
    Returns ID of the fill style.
    */
    String GetViewportFillStyle();

    /*Sets the id of the LineStyle which is used for the border of the ZoomOverview when it is active.
    Parameters:
    pStyleId		Id of the line style.
    */
    void SetViewportBorderStyle(String pStyleId);

    /*Gets the id of the LineStyle which is used for the border of the ZoomOverview when it is active.
    Returns ID of the line style.
    */
    String GetViewportBorderStyle();

    /*Sets the minimum size of the ZoomOverview.
    Parameters:
    size			Quantity containing the size.
    */
    void SetMinViewportSize(ref CQuantity size);

    /*Gets the minimum size of the ZoomOverview.
    Returns Quantity containing the size.
    */
    CQuantity GetMinViewportSize();

    /*Function activates the ZoomOverview.
    Returns true, activation successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool Activate();

    /*Function deactivate the ZoomOverview.
    Returns true, deactivation successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool Deactivate();

    /*Returns true, if function is active.*/
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetActive();

    /*Function updates the ZoomOverview viewport rectangle.
    Returns true, updateViewport successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool UpdateViewport();

    /**
     * @brief Gets the id of the (automatically) cloned coordinat system.
     *
     * @return A Id string.
     */
    String GetClonedCoordinateSystem();
#endregion
  }
}
