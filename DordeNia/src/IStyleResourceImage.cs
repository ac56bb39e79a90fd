using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
  /// <summary>
  /// A style resource that fills with an image. The colors and the base style are reached through
  /// StyleResource().
  /// </summary>
  public interface IStyleResourceImage
  {
#region Direct Interface Methods

    /// <summary>
    /// Gives access to the shared base object.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Returns the SmartPointer of the StyleResource.*/
    CSmartPtr_CStyleResource_IStyleResource StyleResource();

    /*Sets the foreground color of the style resource.
    Parameters:
    foregroundColor	Foreground color of the style resource.
    */
    void SetForeground(ref CColor foregroundColor);

    /*Returns the foreground color of the style resource.*/
    CColor GetForeground();

    /*Sets the background color of the style resource.
    Parameters:
    backgroundColor	Background color of the style resource.
    */
    void SetBackground(ref CColor backgroundColor);

    /*Returns the background color of the style resource.*/
    CColor GetBackground();

    /*Sets the texture fill mode of the style resource.
    Parameters:
    eTextureFillMode		TextureFillMode enumeration value.
    */
    void SetTextureFillMode(TextureFillMode eTextureFillMode);

    /*Returns the texture fill mode of the style resource.
    Returns TextureFillMode is the fill mode of the texture.
    */
    TextureFillMode GetTextureFillMode();

    /*Sets the image data.
    Parameters:
    pImageDataId	Id of the image data.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetImageData(String pImageDataId);

    /*Gets the image data.
    Returns Id of the image data.
    */
    String GetImageData();

    // NET specific methods. In C# evaluate a null reference instead of IsNull().

    /*Gets the image data.
    Returns SmartPointer of the image data.
    */
    CSmartPtr_CImageData_IImageData GetSPImageData();

#endregion
  }
}
