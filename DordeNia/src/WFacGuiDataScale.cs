/*
 * Exposes the two SCALE_LIMITS entries of one chart-display gui data item as scale minimum and
 * maximum values, limit ranges and a ScaleChanged event. The constructor builds the item, creates
 * a callback object tied to this instance and connects it only if the item reports valid. Every
 * accessor reads the stored item once and falls back to a default when it is null, which is also
 * the state after disposal. Change notifications re-read both scale values and hand them to
 * subscribers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.ExceptionServices;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class WFacGuiDataScale : WFacGuiDataImpl
    {
        /// <summary>
        /// Combined subscriber delegate; the event accessors replace it with a new delegate rather
        /// than changing it.
        /// </summary>
        private ScaleChangedHandler m_scaleChangedHandler;

        /// <summary>
        /// Null when the item was invalid at construction or after ReleaseObjects; every accessor
        /// treats null as "not connected".
        /// </summary>
        private WIFacGuiData m_pGuiDataObject;

        /// <summary>
        /// Created even for an invalid item, so ReleaseObjects always has a callback to dispose.
        /// </summary>
        private WFacGuiDataCallback m_pFacGuiDataCallbackObject;

        /// <summary>
        /// Watches the scale sId of the chart display pWCD.
        /// </summary>
        public WFacGuiDataScale(WChartDisplay pWCD, string sId)
        {
            WFacGuiData pGuiData = new WFacGuiData(pWCD, sId);
            // The callback is given this instance, so notifications reach GuiDataChangedImpl and
            // the other overrides below.
            m_pFacGuiDataCallbackObject = new WFacGuiDataCallback(this);
            if (pGuiData.IsValid())
            {
                pGuiData.Connect(m_pFacGuiDataCallbackObject, 0);
                m_pGuiDataObject = pGuiData;
            }
            else
            {
                m_pGuiDataObject = null;
            }
        }

        public double GetScaleMinValue()
        {
            // Reading the field once means a concurrent ReleaseObjects cannot null it between the
            // check and the call.
            WIFacGuiData m_pGuiDataObject = this.m_pGuiDataObject;
            if (m_pGuiDataObject != null)
            {
                // Index 0 holds the minimum, matching the order SetScaleValues writes.
                return m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.SCALE_LIMITS, 0u);
            }
            // Value returned when no item is connected.
            return -1.0;
        }

        public double GetScaleMaxValue()
        {
            WIFacGuiData m_pGuiDataObject = this.m_pGuiDataObject;
            if (m_pGuiDataObject != null)
            {
                return m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.SCALE_LIMITS, 1u);
            }
            return -1.0;
        }

        public void SetScaleValues(double dScaleMin, double dScaleMax)
        {
            if (m_pGuiDataObject != null)
            {
                // Order matters: index 0 is read back by GetScaleMinValue and index 1 by
                // GetScaleMaxValue.
                double[] values = new double[2] { dScaleMin, dScaleMax };
                m_pGuiDataObject.SetDataArray(GuiDataSubItem.SCALE_LIMITS, values);
            }
        }

        public void SetScaleLimits(double dScaleValueLowerLimit, double dScaleValueUpperLimit, double dResolution)
        {
            WIFacGuiData m_pGuiDataObject = this.m_pGuiDataObject;
            if (m_pGuiDataObject != null)
            {
                m_pGuiDataObject.SetDataLimits(GuiDataSubItem.SCALE_LIMITS, dScaleValueLowerLimit, dScaleValueUpperLimit, dResolution, false);
            }
        }

        public bool GetScaleLimits(ref double dScaleValueLowerLimit, ref double dScaleValueUpperLimit, ref double dResolution)
        {
            WIFacGuiData m_pGuiDataObject = this.m_pGuiDataObject;
            if (m_pGuiDataObject != null)
            {
                bool flag = false;
                // The fourth output is received and discarded; when not connected the ref
                // arguments are left unchanged and false is returned.
                return m_pGuiDataObject.GetDataLimits(GuiDataSubItem.SCALE_LIMITS, ref dScaleValueLowerLimit, ref dScaleValueUpperLimit, ref dResolution, ref flag);
            }
            return false;
        }

        public event ScaleChangedHandler ScaleChanged
        {
            // Synchronized locks the instance, so concurrent add and remove calls cannot lose a
            // subscriber.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_scaleChangedHandler = (ScaleChangedHandler)Delegate.Combine(m_scaleChangedHandler, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_scaleChangedHandler = (ScaleChangedHandler)Delegate.Remove(m_scaleChangedHandler, value);
            }
        }

        protected void raise_ScaleChanged(object sender, ScaleChangedArgs args)
        {
            // Copying to a local keeps a handler removed on another thread after the null check
            // from causing a null invocation.
            ScaleChangedHandler scaleChangedHandler = m_scaleChangedHandler;
            if (scaleChangedHandler != null)
            {
                scaleChangedHandler(sender, args);
            }
        }

        internal override void GuiDataChangedImpl(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie)
        {
            WIFacGuiData m_pGuiDataObject = this.m_pGuiDataObject;
            if (m_pGuiDataObject != null)
            {
                // eSubItem is ignored, so any change re-reads both values; e.g. after
                // SetScaleValues(0, 100) subscribers receive 0 and 100.
                ScaleChangedArgs e = new ScaleChangedArgs(-1, m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.SCALE_LIMITS, 0u), m_pGuiDataObject.GetDoubleValue(GuiDataSubItem.SCALE_LIMITS, 1u));
                ScaleChangedHandler scaleChangedHandler = m_scaleChangedHandler;
                if (scaleChangedHandler != null)
                {
                    // The sender here is this instance, whereas raise_ScaleChanged passes the
                    // caller's sender.
                    scaleChangedHandler(this, e);
                }
            }
        }

        internal override void GuiDataTerminatedImpl(WIFacGuiData pIGuiData, int iCallerCookie)
        {
        }

        internal override bool GetMinMax_IntImpl(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref int piMinimum, ref int piMaximum)
        {
            // Declines to supply integer bounds and leaves the ref arguments untouched.
            return false;
        }

        internal override bool GetMinMaxRes_DoubleImpl(WIFacGuiData pIGuiData, GuiDataSubItem eSubItem, int iCallerCookie, ref double pdMinimum, ref double pdMaximum, ref double pdResolution)
        {
            // Likewise supplies no double bounds or resolution.
            return false;
        }

        [HandleProcessCorruptedStateExceptions]
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
                // The finally block makes the base dispose run even if ReleaseObjects throws.
                try
                {
                    ReleaseObjects();
                }
                finally
                {
                    base.Dispose(disposing);
                }
            }
            else
            {
                // On the finalizer path the managed fields are not touched.
                base.Dispose(disposing);
            }
        }

        private void ReleaseObjects()
        {
            // Cleared first so later accessor calls take their default branch.
            m_pGuiDataObject = null;
            IDisposable callbackObject = m_pFacGuiDataCallbackObject;
            if (callbackObject != null)
            {
                callbackObject.Dispose();
            }
            m_pFacGuiDataCallbackObject = null;
        }
    }
}
