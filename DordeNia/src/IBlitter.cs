/*
 * Declares a rendering contract that binds output to a widget, a raw window handle or a render
 * bitmap, then repaints it from layer frames. Most frame-related calls take the ILayerFrame they
 * act on by ref, and frames can be attached or detached. UpdateLayers can repaint just a range of
 * layers.
 */
using System.Collections.Generic;
using System;

namespace DordeNia
{
    public interface IBlitter
    {
        #region IBlitter Members

        void SetLayerFrame(ref ILayerFrame pILayerFrame);
        void SetWindow(ref IWidgetAdapter pWidgetAdapter, bool bLogMessages, bool bCreateWindow);
        /// <summary>
        /// The handle is a boxed ValueType passed by ref, so any handle type fits; the two flags
        /// match SetWindow.
        /// </summary>
        void SetWindowHandle(ref ValueType pWindowHandle, bool bLogMessages, bool bCreateWindow);
        void SetWindowSize(int iWidth, int iHeight, ref ILayerFrame pILayerFrame);
        void SetOutputRect(ref CRect_int rOut, ref ILayerFrame pILayerFrame);
        void SetRenderBitmap(ref IRenderBitmap pRenderBitmap);
        void SetBgColour(UInt32 lBgColour_RGB);
        void SetEnableTextAntialiasing(bool bEnable);
        void SetEnableTextKerning(bool bEnable);
        void Update(bool bEraseBackground, ref ILayerFrame pILayerFrame);
        IChartDisplaySurfaceManagement ChartDisplaySurfaceManagement();
        void NotifyPerformanceData(PerformanceDisplay ePerformanceDisplay, int iUpdatePhase, int lPaintStartTime, int lPaintEndTime);
        void SetFontTestMode(bool bEnableTestMode);
        void SetLogMessages(bool bLogMessages);
        UInt32 GetLayerChangeCounter(ref ILayerFrame pILayerFrame);
        void GetLayerIds(ref ILayerFrame pILayerFrame, ref List<String> vLayerIds);
        bool UpdateLayers(bool bEraseBackground, int iFirstLayer, int iLastLayer, ref ILayerFrame pILayerFrame);
        void AttachLayerFrame(ref ILayerFrame pILayerFrame);
        void DetachLayerFrame(ref ILayerFrame pILayerFrame);
        #endregion
    }
}
