using System;
using System.Runtime.InteropServices;
using System.Collections.Generic;
using System.Windows.Forms;

#pragma warning disable 108, 109

namespace DordeNia
{
  /// <summary>
  /// A bar split into sub bars. The per-sub-bar lists are expected to match SetSubBarCount in
  /// length, and separators and states are tied to MeasData by index. RemoveMeasData drops both
  /// kinds of links at once.
  /// </summary>
  public interface IToleranceBar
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

    /*Set the StyleResourceTable containing the fill styles of the horizontal bars.
    Parameters:
    pId		Id of the StyleResourceTable.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetFillStyleResourceTable(String pId);

    /*Gets the StyleResourceTable containing the fill styles of the horizontal bars.
    Returns Id of the StyleResourceTable.
    */
    String GetFillStyleResourceTable();

    /*Sets the background fill style of the ToleranceBar.
    Parameters:
    pId	Id of the background fill style.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetBackgroundFillStyle(String pId);

    /*Gets the background fill style of the ToleranceBar.
    Returns Id of the background fill style.
    */
    String GetBackgroundFillStyle();

    /*Sets the border line style of the values defined in the ToleranceBar.
    Parameters:
    pId	BorderLineStyle.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetBorderLineStyle(String pId);

    /*Gets the border line style the values defined in the ToleranceBar.
    Returns Id of the BorderLineStyle.
    */
    String GetBorderLineStyle();

    /*Sets the separator line style of the values defined in the ToleranceBar.
    Parameters:
    pId	SeparatorLineStyle.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSeparatorLineStyle(String pId);

    /*Gets the separator line style of the values defined in the ToleranceBar.
    Returns Id of the SeparatorLineStyle.
    */
    String GetSeparatorLineStyle();

    /*Sets the number of sub bars.
    Parameters:
    uNewCount	Number of sub bars.
    */
    void SetSubBarCount(UInt32 uNewCount);

    /*Gets the number of sub bars.
    Returns Number of sub bars.
    */
    UInt32 GetSubBarCount();

    /*Sets the minimum height of the sub bars.
    Parameters:
    minHeight		Minimum height of the sub bars.
    */
    void SetSubBarMinimumHeight(ref CQuantity minHeight);

    /*Gets the minimum height of the sub bars.
    Returns Quantity containing the minimum height of the sub bars.
    */
    CQuantity GetSubBarMinimumHeight();

    /*Sets the distance between the sub bars.
    Parameters:
    distance		Distance between the sub bars.
    */
    void SetSubBarDistance(ref CQuantity distance);

    /*Gets the distance between the sub bars.
    Returns Quantity containing the distance between the sub bars..
    */
    CQuantity GetSubBarDistance();

    /*Sets a list of start indices of the data of all sub bars.
    Parameters:
    vect		List of start indices.
    */
    void SetDataStartIndices(ref List<UInt32> vect);

    /*Gets a list of start indices of the data of all sub bars.
    Parameters:
    vect		List of start indices.
    */
    void GetDataStartIndices(ref List<UInt32> vect);

    /*Sets a list of visibilities of the sub bars.
    Parameters:
    vect		List of visibilities.
    */
    void SetSubBarVisibilities(ref List<Int32> vect);

    /*Gets a list of visibilities of the sub bars.
    Parameters:
    vect		List of visibilities.
    */
    void GetSubBarVisibilities(ref List<Int32> vect);

    /*Sets a list of Strings containing the texts of all sub bars.
    Parameters:
    vect		List of texts.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSubBarTexts(ref List<String> vect);

    /*Gets a list of Strings containing the texts of all sub bars.
    Parameters:
    vect		List of texts.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetSubBarTexts(ref List<String> vect);

    /*Sets a list of enumeration values which describe the position of all sub bars.
    Parameters:
    vect		List of SubBarTextPosition enumeration values.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSubBarTextPositions(ref List<Int32> vect);

    /*Gets a list of enumeration values which describe the position of all sub bars.
    Parameters:
    vect		List of SubBarTextPosition enumeration values.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetSubBarTextPositions(ref List<Int32> vect);

    /*Sets the subbar text outside behaviour.
    Parameters:
    eSubBarTextOutsideBehaviour		SubBarTextOutsideBehaviour enumeration value.
    */
    void SetSubBarTextOutsideBehaviour(SubBarTextOutsideBehaviour eSubBarTextOutsideBehaviour);

    /*Gets the subbar text outside behaviour.
    Returns Subbar text outside behaviour which is SubBarTextOutsideBehaviour enumeration value.
    */
    SubBarTextOutsideBehaviour GetSubBarTextOutsideBehaviour();

    /*Sets the id of the LayoutableItem which is used to reference the size of the whole text bar.
    Parameters:
    pId	Id of the layoutable item.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSubBarTextRefLayoutableItem(String pId);

    /*Gets the id of the LayoutableItem which is used to reference the size of the whole text bar.
    Returns Id of the layoutable item.
    */
    String GetSubBarTextRefLayoutableItem(); 

    /*Sets a list of CQuantities which describes the position of a text of a sub bar within the subbar.
    Parameters:
    vect		List of CQuantity.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSubBarTextOffsets(ref List<CQuantity> vect);

    /*Gets a list of CQuantities which describes the position of a text of a sub bar within the subbar.
    Parameters:
    vect		List of CQuantity.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetSubBarTextOffsets(ref List<CQuantity> vect);

    /*Sets a font for the text of a sub bar.
    Parameters:
    pId	Id of the font.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSubBarTextFont(String pId);

    /*Gets the font, which is used for the text of a sub bar.
    Returns Id of the font.
    */
    String GetSubBarTextFont();

    /*Sets a list of type ids, which are used for the texts of the sub bars.
    Parameters:
    vect		List of type ids.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSubBarTextStyles(ref List<Int32> vect);

    /*Gets a list of type ids, which are used for the texts of the sub bars.
    Parameters:
    vect		List of type ids.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool GetSubBarTextStyles(ref List<Int32> vect);

    /*Sets a StyleResourceTable containing the type ids, which should be used for the texts of the sub bars.
    Parameters:
    pId	Id of the StyleResourceTable.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSubBarTextStyleResourceTable(String pId);

    /*Gets the StyleResourceTable containing the type ids, which should be used for the texts of the sub bars.
    Returns the StyleResourceTable.
    */
    String GetSubBarTextStyleResourceTable();

    /*Sets the default value type id, which can be used for text elements of the sub bars.
    Parameters:
    pId	Id of the default type.
    Returns true, if successful.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSubBarTextStyleDefault(String pId);

    /*Gets the default value type id, which can be used for text elements of the sub bars.
    Returns id of the default type.
    */
    String GetSubBarTextStyleDefault();

    /*Sets the MeasData for a separator.
    Parameters:
    uIndex		Index of the separator.
    pMeasDataId	MeasData of the separator.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetSeparatorData(UInt32 uIndex, String pMeasDataId);

    /*Gets the MeasData of a separator.
    Parameters:
    uIndex		Index of the separator.
    Returns MeasData of the separator.
    */
    String GetSeparatorData(UInt32 uIndex);

    /*Sets the MeasData for a state.
    Parameters:
    uIndex		Index of the state.
    pMeasDataId	MeasData of the state.
    */
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetStateData(UInt32 uIndex, String pMeasDataId);

    /*Gets the MeasData of a state.
    Parameters:
    uIndex		Index of the state.
    Returns MeasData of the state.
    */
    String GetStateData(UInt32 uIndex);

    /*Removes MeasDatas of separators and states.*/
    void RemoveMeasData();

#endregion
  }
}
