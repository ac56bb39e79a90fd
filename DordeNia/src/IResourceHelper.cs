/*
 * Declares resource marking for a WPF FrameworkElement, and adding or removing a WChartDisplay
 * reference under a resource id.
 */
using System.Runtime.InteropServices;

using System.Windows;

namespace DordeNia
{
  public interface IResourceHelper
  {
    [return: MarshalAs(UnmanagedType.U1)]
    bool IsResource(FrameworkElement Parent);

    void SetIsResource([MarshalAs(UnmanagedType.U1)] bool bIsResource);

    void SetWChartDisplayReference(WChartDisplay pWCD, string ResourceId);

    void RemoveWChartDisplayReference(WChartDisplay pWCD);
  }
}
