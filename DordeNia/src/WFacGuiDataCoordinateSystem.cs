
namespace DordeNia
{
    /// <summary><para>
    /// Implementation of IFacGuiData for coordinate system.
    /// </para></summary>
    public class WFacGuiDataCoordinateSystem : WFacGuiDataImpl
    {
        /// <summary>
        /// Definition of event callback for viewport change of coordinate system.
        /// Each direction forwards his own event.
        /// </summary>
        public event ViewportChangedHandler ViewportChanged;
        /// <summary>
        /// Raising the event ViewportChanged.
        /// </summary>
        /// <param name="sender">Info to be send by viewport changed event.</param>
        /// <param name="e">Viewport changed arguments, max and min changes</param>
        protected void RaiseViewportChanged(object sender, ViewportChangedArgs e)
        {
            // With no subscribers nothing is raised. The sender is passed through as given,
            // whereas GuiDataChangedImpl always sends this object.
            if (this.ViewportChanged != null)
                this.ViewportChanged(sender, e);
        }
        /// <summary>
        /// Definition of event callback for change of zoom state of coordinate system.
        /// </summary>
        public event ZoomstateChangedHandler ZoomstateChanged;
        /// <summary>
        /// Raising the event ZoomstateChanged.
        /// </summary>
        /// <param name="sender">Info to be send by zoomstate event.</param>
        /// <param name="e">Zoom state changed arguments.</param>
        protected void RaiseZoomstateChanged(object sender, ZoomstateChangedArgs e)
        {
            if ( this.ZoomstateChanged != null)
                this.ZoomstateChanged(sender, e);
        }
        //
        // Interface WFacGuiData
        //
        /// <summary>
        /// Dispose object, forwards IDispose.
        /// </summary>
        /// <param name="Disposing">true if lmanged and unmanaged resources are released, false if only unmanaged recources are released.</param>
        [System.Runtime.ExceptionServices.HandleProcessCorruptedStateExceptions]
        protected override void Dispose(bool Disposing)
        {
            // On the disposing path the local references are released first. The finally block
            // makes sure the base class is still disposed when disposing the callback object
            // throws.
            if ( Disposing)
            {
                try
                {
                    this.DisposeBase();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
                base.Dispose(false);
        }
        // destroy this element
        void DisposeBase()
        {
            // Once this reference is null, every getter and setter returns false and change
            // notifications raise nothing.
            this.m_pGuiDataObject = null;
            // The callback object may never have been set. It is nulled afterwards so a second
            // call does not dispose it twice.
            if (this.m_pFacGuiDataCallbackObject != null)
                this.m_pFacGuiDataCallbackObject.Dispose();
            this.m_pFacGuiDataCallbackObject = null;
        }
        //
        // Interface IWFacGuiData
        //

        /// <summary>
        /// Gets the viewport for coordinate sytem of X axis.
        /// </summary>
        /// <param name="dViewXMin">ref value of minimum double.</param>
        /// <param name="dViewXMax">ref value of maximum double.</param>
        /// <returns>true when retrieved succeeded.</returns>
        public bool GetViewportX(ref double dViewXMin, ref double dViewXMax)
        {
            // Returns false and leaves both ref arguments unchanged when no data object is held or
            // the read fails.
            if ( this.m_pGuiDataObject != null)
            {
                double[] dViewport = new double[2];
                // The X axis has no viewport sub item of its own and shares SCALE_LIMITS with the
                // X limit methods. The array holds the minimum at index 0 and the maximum at index
                // 1.
                if (this.m_pGuiDataObject.GetDataArray(GuiDataSubItem.SCALE_LIMITS, ref dViewport))
                {
                    dViewXMin = dViewport[0];
                    dViewXMax = dViewport[1];
                    return true;
                }
            }
            return false;
        }
        /// <summary>
        /// Sets the viewport for coordinate sytem of X axis.
        /// </summary>
        /// <param name="dViewXMin">value of minimum double.</param>
        /// <param name="dViewXMax">value of maximum double.</param>
        /// <returns>true when value are set.</returns>
        public bool SetViewportX(double dViewXMin, double dViewXMax)
        {
            if (this.m_pGuiDataObject != null)
            {
                // Packed in the same [min, max] layout that GetViewportX reads. The values are
                // forwarded unchecked, so a minimum above the maximum reaches the data object as
                // given.
                double[] dViewport = new double[2];
                dViewport[0]=dViewXMin;
                dViewport[1]=dViewXMax;
                return this.m_pGuiDataObject.SetDataArray(GuiDataSubItem.SCALE_LIMITS, dViewport);
            }
            return false;
        }
        /// <summary>
        /// Gets the viewport for coordinate sytem of Y axis.
        /// </summary>
        /// <param name="dViewYMin">ref value of minimum double.</param>
        /// <param name="dViewYMax">ref value of maximum double.</param>
        /// <returns>true when retrieved succeeded.</returns>
        public bool GetViewportY(ref double dViewYMin, ref double dViewYMax)
        {
            if ( this.m_pGuiDataObject != null)
            {
                double[] dViewport = new double[2];
                // Same [min, max] layout as the X axis, under the Y axis sub item.
                if (this.m_pGuiDataObject.GetDataArray(GuiDataSubItem.COORDSYS_VIEWPORT_Y, ref dViewport))
                {
                    dViewYMin = dViewport[0];
                    dViewYMax = dViewport[1];
                    return true;
                }
            }
            return false;
        }
        /// <summary>
        /// Sets the viewport for coordinate sytem of Y axis.
        /// </summary>
        /// <param name="dViewYMin">value of minimum double.</param>
        /// <param name="dViewYMax">value of maximum double.</param>
        /// <returns>true when value are set.</returns>
        public bool SetViewportY(double dViewYMin, double dViewYMax)
        {
            if (this.m_pGuiDataObject != null)
            {
                // Values are forwarded unchecked, in the [min, max] layout that GetViewportY
                // reads.
                double[] dViewport = new double[2];
                dViewport[0]=dViewYMin;
                dViewport[1]=dViewYMax;
                return this.m_pGuiDataObject.SetDataArray(GuiDataSubItem.COORDSYS_VIEWPORT_Y, dViewport);
            }
            return false;
        }
        /// <summary>
        /// Gets the viewport for coordinate sytem of Z axis.
        /// </summary>
        /// <param name="dViewZMin">ref value of minimum double.</param>
        /// <param name="dViewZMax">ref value of maximum double.</param>
        /// <returns>true when retrieved succeeded.</returns>
        public bool GetViewportZ(ref double dViewZMin, ref double dViewZMax)
        {
            if ( this.m_pGuiDataObject != null)
            {
                double[] dViewport = new double[2];
                // Same [min, max] layout, under the Z axis sub item.
                if (this.m_pGuiDataObject.GetDataArray(GuiDataSubItem.COORDSYS_VIEWPORT_Z, ref dViewport))
                {
                    dViewZMin = dViewport[0];
                    dViewZMax = dViewport[1];
                    return true;
                }
            }
            return false;
        }
        /// <summary>
        /// Sets the viewport for coordinate sytem of Z axis.
        /// </summary>
        /// <param name="dViewZMin">value of minimum double.</param>
        /// <param name="dViewZMax">value of maximum double.</param>
        /// <returns>true when value are set.</returns>
        public bool SetViewportZ(double dViewZMin, double dViewZMax)
        {
            if (this.m_pGuiDataObject != null)
            {
                double[] dViewport = new double[2];
                dViewport[0]=dViewZMin;
                dViewport[1]=dViewZMax;
                return this.m_pGuiDataObject.SetDataArray(GuiDataSubItem.COORDSYS_VIEWPORT_Z, dViewport);
            }
            return false;
        }
        /// <summary>
        /// Gets the zoom state for coordinate son system.
        /// </summary>
        /// <returns>zoom state value.</returns>
        public bool GetZoomstate()
        {
            // False is returned both for zoom off and for no data object, so callers cannot tell
            // these cases apart from this result.
            if ( this.m_pGuiDataObject != null)
                return this.m_pGuiDataObject.GetBoolValue(GuiDataSubItem.COORDSYS_ZOOMSTATE);
            return false;
        }
        /// <summary>
        /// Sets the zoom state for coordinate son system.
        /// </summary>
        /// <param name="bZoomState">zoom state value.</param>
        /// <returns>true when zoom state was set.</returns>
        public bool SetZoomstate(bool bZoomState)
        {
            // Returns false when no data object is held, otherwise whatever SetData reports.
            if (this.m_pGuiDataObject != null)
                return this.m_pGuiDataObject.SetData(GuiDataSubItem.COORDSYS_ZOOMSTATE, bZoomState);
            return false;
        }

        /// <summary>
        /// Sets the X viewport limits.
        /// </summary>
        /// <param name="dViewXLowerLimit">double value of lower limit X axis.</param>
        /// <param name="dViewXUpperLimit">double value of upper limit X axis.</param>
        /// <param name="dResolution">double value of resolution.</param>
        public bool SetViewportXLimits(double dViewXLowerLimit, double dViewXUpperLimit, double dResolution)
        {
            // X limits are stored on SCALE_LIMITS, the same sub item that holds the X viewport, so
            // limits and viewport of X share one entry. The trailing false is passed unchanged for
            // all three axes.
            if (this.m_pGuiDataObject != null)
                return this.m_pGuiDataObject.SetDataLimits(GuiDataSubItem.SCALE_LIMITS, dViewXLowerLimit, dViewXUpperLimit, dResolution, false);
            return false;
        }
        /// <summary>
        /// Gets the X viewport limits.
        /// </summary>
        /// <param name="dViewXLowerLimit">ref double value of lower limit X axis.</param>
        /// <param name="dViewXUpperLimit">ref double value of upper limit X axis.</param>
        /// <param name="dResolution">ref double value of resolution.</param>
        /// <returns>true when value was retrieved.</returns>
        public bool GetViewportXLimits(ref double dViewXLowerLimit, ref double dViewXUpperLimit, ref double dResolution)
        {
            if (this.m_pGuiDataObject != null)
            {
                // The equality flag reported by GetDataLimits is discarded. Only the two limits
                // and the resolution reach the caller.
                bool bLimitValueEqual=false;
                return this.m_pGuiDataObject.GetDataLimits(GuiDataSubItem.SCALE_LIMITS, ref dViewXLowerLimit, ref dViewXUpperLimit, ref dResolution, ref bLimitValueEqual);
            }
            return false;
        }
        /// <summary>
        /// Sets the Y viewport limits.
        /// </summary>
        /// <param name="dViewYLowerLimit">double value of lower limit Y axis.</param>
        /// <param name="dViewYUpperLimit">double value of upper limit Y axis.</param>
        /// <param name="dResolution">double value of resolution.</param>
        public bool SetViewportYLimits(double dViewYLowerLimit, double dViewYUpperLimit, double dResolution)
        {
            if (this.m_pGuiDataObject != null)
                return this.m_pGuiDataObject.SetDataLimits(GuiDataSubItem.COORDSYS_VIEWPORT_Y, dViewYLowerLimit, dViewYUpperLimit, dResolution, false);
            return false;
        }
        /// <summary>
        /// Gets the Y viewport limits.
        /// </summary>
        /// <param name="dViewYLowerLimit">ref double value of lower limit Y axis.</param>
        /// <param name="dViewYUpperLimit">ref double value of upper limit Y axis.</param>
        /// <param name="dResolution">ref double value of resolution.</param>
        /// <returns>true when value was retrieved.</returns>
        public bool GetViewportYLimits(ref double dViewYLowerLimit, ref double dViewYUpperLimit, ref double dResolution)
        {
            if ( this.m_pGuiDataObject != null)
            {
                // As for X, the equality flag is discarded.
                bool bLimitValueEqual=false;
                return this.m_pGuiDataObject.GetDataLimits(GuiDataSubItem.COORDSYS_VIEWPORT_Y, ref dViewYLowerLimit, ref dViewYUpperLimit, ref dResolution, ref bLimitValueEqual);
            }
            return false;
        }
        /// <summary>
        /// Sets the Z viewport limits.
        /// </summary>
        /// <param name="dViewZLowerLimit">double value of lower limit Z axis.</param>
        /// <param name="dViewZUpperLimit">double value of upper limit Z axis.</param>
        /// <param name="dResolution">double value of resolution.</param>
        public bool SetViewportZLimits(double dViewZLowerLimit, double dViewZUpperLimit, double dResolution)
        {
            if (this.m_pGuiDataObject != null)
                return this.m_pGuiDataObject.SetDataLimits(GuiDataSubItem.COORDSYS_VIEWPORT_Z, dViewZLowerLimit, dViewZUpperLimit, dResolution, false);
            return false;
        }
        /// <summary>
        /// Gets the Z viewport limits.
        /// </summary>
        /// <param name="dViewZLowerLimit">ref double value of lower limit Z axis.</param>
        /// <param name="dViewZUpperLimit">ref double value of upper limit Z axis.</param>
        /// <param name="dResolution">ref double value of resolution.</param>
        /// <returns>true when value was retrieved.</returns>
        public bool GetViewportZLimits(ref double dViewZLowerLimit, ref double dViewZUpperLimit, ref double dResolution)
        {
            if (this.m_pGuiDataObject != null)
            {
                bool bLimitValueEqual=false;
                return this.m_pGuiDataObject.GetDataLimits(GuiDataSubItem.COORDSYS_VIEWPORT_Z, ref dViewZLowerLimit, ref dViewZUpperLimit, ref dResolution, ref bLimitValueEqual);
            }
            return false;
        }
        /// <summary>
        /// Null when none is held or after disposal. Every public accessor checks it first and
        /// returns false when it is null.
        /// </summary>
        private WIFacGuiData m_pGuiDataObject;    // Interface
        private WFacGuiDataCallback m_pFacGuiDataCallbackObject;

        /// <summary>
        /// Watches the coordinate system (or chart) sId of the chart display pWCD: viewport and
        /// zoom state, with the events ViewportChanged and ZoomstateChanged.
        /// </summary>
        public WFacGuiDataCoordinateSystem(WChartDisplay pWCD, string sId)
        {
            WFacGuiData pGuiData = new WFacGuiData(pWCD, sId);
            this.m_pFacGuiDataCallbackObject = new WFacGuiDataCallback(this);
            if (pGuiData.IsValid())
            {
                pGuiData.Connect(this.m_pFacGuiDataCallbackObject, 0);
                this.m_pGuiDataObject = pGuiData;
            }
            else
            {
                this.m_pGuiDataObject = null;
            }
        }
        //
        // Interface WFacGuiData
        //
        internal override void GuiDataChangedImpl(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie)
        {
            // Notifications arriving while no data object is held are dropped.
            if ( this.m_pGuiDataObject != null)
            {
                double[] dLim = null;
                double[] dYAxis=null;
                double[] dZAxis = null;
                // Only the three viewport sub items and the zoom state raise events. Any other sub
                // item is ignored.
                switch (eSubItem)
                {
                case GuiDataSubItem.SCALE_LIMITS:
                    {
                        dLim = new double[2];
                        // The current value is read back from the held data object, not from
                        // pIGuiData. If the read fails, no event is raised. X changes arrive as
                        // SCALE_LIMITS.
                        if (this.m_pGuiDataObject.GetDataArray(GuiDataSubItem.SCALE_LIMITS, ref dLim))
                        {
                            // The minimum comes from index 0 and the maximum from index 1. For
                            // example, a read of [10, 250] reports direction X with minimum 10 and
                            // maximum 250.
                            ViewportChangedArgs eViewportChangedArgs = new ViewportChangedArgs(ViewportChangeDirection.X, dLim[0], dLim[1]);
                            if (this.ViewportChanged != null)
                                this.ViewportChanged(this, eViewportChangedArgs);
                        }
                    }
                    break;
                case GuiDataSubItem.COORDSYS_VIEWPORT_Y:
                    {
                        dYAxis = new double[2];
                        if (this.m_pGuiDataObject.GetDataArray(GuiDataSubItem.COORDSYS_VIEWPORT_Y, ref dYAxis))
                        {
                            ViewportChangedArgs eViewportChangedArgs = new ViewportChangedArgs(ViewportChangeDirection.Y, dYAxis[0], dYAxis[1]);
                            if (this.ViewportChanged != null)
                                this.ViewportChanged(this, eViewportChangedArgs);
                        }
                    }
                    break;
                    case GuiDataSubItem.COORDSYS_VIEWPORT_Z:
                    {
                        dZAxis = new double[2];
                        if (this.m_pGuiDataObject.GetDataArray(GuiDataSubItem.COORDSYS_VIEWPORT_Z, ref dZAxis))
                        {
                            ViewportChangedArgs eViewportChangedArgs = new ViewportChangedArgs(ViewportChangeDirection.Z, dZAxis[0], dZAxis[1]);
                            if (this.ViewportChanged != null)
                                this.ViewportChanged(this, eViewportChangedArgs);
                        }
                    }
                    break;
                    case GuiDataSubItem.COORDSYS_ZOOMSTATE:
                    {
                        // Unlike the viewport cases, this always raises when subscribed, because
                        // GetBoolValue has no failure result.
                        ZoomstateChangedArgs eZoomstateChangedArgs = new ZoomstateChangedArgs(this.m_pGuiDataObject.GetBoolValue(GuiDataSubItem.COORDSYS_ZOOMSTATE));
                        if (this.ZoomstateChanged != null)
                            this.ZoomstateChanged(this, eZoomstateChangedArgs);
                    }
                    break;
                }
            }
        }

        /// <summary>
        /// Termination is ignored, and the data object reference is kept until disposal.
        /// </summary>
        internal override void GuiDataTerminatedImpl(WIFacGuiData pIGuiData, int iCallerCookie)
        {
        }

        /// <summary>
        /// This element supplies no integer range. Returning false leaves both ref arguments
        /// unchanged.
        /// </summary>
        internal override bool GetMinMax_IntImpl(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref int piMinimum, ref int piMaximum)
        {
            return false;
        }

        /// <summary>
        /// No double range or resolution is supplied either, and the ref arguments stay unchanged.
        /// </summary>
        internal override bool GetMinMaxRes_DoubleImpl(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref double pdMinimum, ref double pdMaximum, ref double pdResolution)
        {
            return false;
        }
    }
}
