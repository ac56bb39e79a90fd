using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
  // Style resource for pre- and normal colored markers.
  public interface IStyleResourceSet
  {
#region Direct Interface Methods

    /// <summary>
    /// Keeps a two-dimensional table of color definitions. Indexes uI0 and uI1 must stay below the
    /// sizes given to SetTableSize, and each setter returns false when it fails.
    /// </summary>
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /*Returns the SmartPointer of the StyleResource.*/
    CSmartPtr_CStyleResource_IStyleResource StyleResource();

    /*Sets the table size.
    Parameters:
    uI0Count	Number of elements in the first dimension.
    uI1Count	Number of elements in the second dimension.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetTableSize(UInt32 uI0Count, UInt32 uI1Count);

    /*Gets the table size.
    Parameters:
    uI0Count	Number of elements in the first dimension.
    uI1Count	Number of elements in the second dimension.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetTableSize(ref UInt32 uI0Count, ref UInt32 uI1Count);

    /*Sets the WColorDefinition.
    Parameters:
    colorDefinition	WColorDefinition.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetColorDefinition(ref WColorDefinition colorDefinition, UInt32 uI0, UInt32 uI1);

    /*Gets the WColorDefinition.
    Parameters:
    colorDefinition	WColorDefinition.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetColorDefinition(ref WColorDefinition colorDefinition, UInt32 uI0, UInt32 uI1);

    /*Sets the current index.
    Parameters:
    uI0, uI1	new current index.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetCurrentIndex(UInt32 uI0, UInt32 uI1);

    /*Gets the current index.
    Parameters:
    uI0, uI1	current index.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetCurrentIndex(ref UInt32 uI0, ref UInt32 uI1);
#endregion
  }
}
