using System;
using System.Runtime.InteropServices;
using System.Windows;
using System.Windows.Forms.Integration;
using System.Windows.Forms;

namespace DordeNia
{
  /// <summary>
  /// Connects the chart to a host widget. The native renderer reads the window handle and size
  /// through these calls. With several chart displays, SetPaintOnScreen and TriggerCDUpdate only
  /// affect the last one.
  /// </summary>
  public interface IWidgetAdapter
  {
    /**
     * @brief Function sets a ChartDisplay instance on the WidgetAdapter.
     * @param pCD A reference to the ChartDisplay which should be set.
     */
    void SetChartDisplay(ref CChartDisplay pCD);

    /**
     * @brief Method sets whether the ChartDisplay should paint on this WidgetAdapter(the default).
     *        Due to usage of smart pointers, only the last call for a specific ChartDisplay has an effect.
     * @param bPaintOnScreen Specify if ChartDisplay should paint on Adapter.
     */
    void SetPaintOnScreen([MarshalAs(UnmanagedType.U1)] bool bPaintOnScreen);

    /**
     * @brief Function should return a windows id of the widget.
     * @return The winId.
     */
    System.ValueType GetWidgetWinId();

    /**
     * @brief Implementation specific for X11 methods. Function should return a X11 display.
     * @return A pointer to a X11 Display.
     */
    System.ValueType GetWidgetX11Display();

    /**
     * @brief Function returns the current width of the Widget.
     * @return The width of Widget.
     */
    Int32 GetWidgetWidth();

    /**
     * @brief Function returns the current height of the Widget.
     * @return The height of Widget.
     */
    Int32 GetWidgetHeight();

    /**
     * @brief Method triggers immediately a ChartDisplay update. If more then one Widget is added
     *        only the update of the last ChartDisplay object is triggered.
     */
    void TriggerCDUpdate();
  }
}
