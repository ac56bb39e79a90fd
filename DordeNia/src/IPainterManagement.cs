/*
 * Declares a painting session over 2D and 3D painters and a display surface. Begin takes a layer
 * frame by ref and a keep-buffer flag. End has two forms, and the second takes a width, a height
 * and a signed-byte list for image data. The interface also exposes clearing, layer opacity,
 * buffer decay and an update counter.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections.Generic;

namespace DordeNia
{
  public interface IPainterManagement
  {
    I2DPainter Get2DPainter();

    I3DPainter Get3DPainter();

    IChartDisplaySurface GetSurface();

    void Begin(ref ILayerFrame pILayerFrame,
               [MarshalAs(UnmanagedType.U1)] bool bKeepBuffer);

    void End();

    void End(uint uWidth, uint uHeight, ref List<SByte> ImageData);

    [return: MarshalAs(UnmanagedType.U1)]
    bool Cancel();

    void Clear();

    void InitSmartClear();

    void SmartClear([MarshalAs(UnmanagedType.U1)] bool bClear);

    void SetLayerIsOpaque([MarshalAs(UnmanagedType.U1)] bool bLayerIsOpaque);

    [return: MarshalAs(UnmanagedType.U1)]
    bool GetLayerIsOpaque();

    void DecayBuffer();

    void SetDecayFreeze([MarshalAs(UnmanagedType.U1)] bool bDecayFreeze);

    void IncrementUpdateCounter();

    uint GetMaxCounterValue();
  }
}
