using System;
using System.Runtime.InteropServices;
using System.Collections.Generic;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
	// Table of style resource ids.
  public interface IStyleResourceTable
  {
#region Direct Interface Methods

    /// <summary>
    /// Maps a uint index to a style id. The size can be read with GetStyleResourceTableSize, and
    /// Clear empties the table.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Sets a style id on the position uIndex.
    Parameters:
    uIndex	Index of the style id which is set.
    pStyleId	New style id.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetStyleResource(UInt32 uIndex, String pStyleId);

    /*Gets a style id from the position uIndex.
    Parameters:
    uIndex	Index of the style id which is requested.
    Returns the style id.
    */
    String GetStyleResource(UInt32 uIndex);

    /// <summary>
    /// Fills vect with every style id in index order, as the counterpart of SetStyleResources.
    /// </summary>
    void GetStyleResources(ref List<String> vect);

    /*Sets all style ids with one vector.
    Parameters:
    vect	Vector with all style ids.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetStyleResources(ref List<String> vect);

    /*Get the size of the StyleResourceTable.
    Returns size of the style resource container.
    */
    UInt32 GetStyleResourceTableSize();

    /*Clears the actual style resource table*/
    void Clear();

#endregion
  }
}
