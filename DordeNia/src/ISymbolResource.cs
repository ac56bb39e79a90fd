using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
  /// <summary>
  /// Shape, size and centering of a marker symbol. The pixel size depends on the DPI and the scale
  /// factor, and a factor of 1.0 leaves the size unscaled.
  /// </summary>
  public interface ISymbolResource
  {
#region Direct Interface Methods

    /// <summary>
    /// Gives access to the shared base object.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Gets the symbol type.
    Returns SymbolType is the symbol type.
    */
    SymbolType GetSymbolType();

    /*Sets the symbol type.
    Parameters:
    eType		Symbol type.
    */
    void SetSymbolType(SymbolType eType);

    /*Gets the draw symbol centered flag.*/
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetDrawSymbolCentered();

    /*Sets the draw symbol centered flag.*/
    void SetDrawSymbolCentered([MarshalAs(UnmanagedType.U1)] bool bDrawSymbolCentered);

    /*Gets the symbol size.
    Returns Quantity containing the symbol size.
    */
    CQuantity GetSize();

    /*Sets the symbol size.
    Parameters:
    size		Quantity containing the new symbol size.
    */
    void SetSize(ref CQuantity size);

    /*Gets the current pixel-size dependend on the DPI of the monitor and the symbol's size
     * The returned value will not be exact until the chart has rendered at least once.
    Returns Pixel size of the Symbol in pixels.
    */
    Int32 GetCurrentPixelSize();

  /**
   * @brief Sets the value for the size dependend on the DPI of the monitor and this value
   *        (dFactor = 1.0) is the default behaviour
   * @param dSizeScaleFactor Absolute value the size is multiply with.
   */
		void SetSizeScaleFactor(double dSizeScaleFactor);

	/**
	 * @brief Gets the value for the size dependend on the DPI of the monitor and this value
	 *        (dFactor = 1.0) is the default behaviour
	 * @return Absolute value the size is multiply with.
	 */
		double GetSizeScaleFactor();
#endregion
  }
}
