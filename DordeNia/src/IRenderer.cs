/*
 * Declares a renderer that holds a chart display surface manager and creates and destroys painter
 * managements, optionally from a layer description. It hands out a dummy painter per surface type,
 * manages a resource pool by id, and reports resolution and a window name with its rectangle.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
  public interface IRenderer
  {
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetChartDisplaySurfaceManagement(ref IChartDisplaySurfaceManagement pIChartDisplaySurfaceManagement);

    IChartDisplaySurfaceManagement GetChartDisplaySurfaceManagement();

    IPainterManagement CreatePainterManagement();

    IPainterManagement CreatePainterManagement(ref ILayerDescription pLayerDescription);

    /// <summary>
    /// DestroyPainterManagement takes the reference by ref, so it is able to reset the caller's
    /// variable.
    /// </summary>
    void DestroyPainterManagement(ref IPainterManagement pIPainterManagement);

    IPainterManagement GetDummyPainterManagement(SurfaceType eDesiredSurfacetype);

    void ClearResourcePool();

    void RemoveResourceFromPool(string pResourceId);

    int GetResolution();

    void GetWindowName(ref string       windowName,
                       ref CRect_int    windowRect);
  }
}
