/*
 * Provides the base object a chart display consults on paint, resize, mouse, key, drag, pinch and
 * context menu events. The mapper registers itself on its display with SetEventMapper and
 * unregisters on a display switch or on Dispose, so the pair always point at each other. Every
 * Custom and Decide hook returns the shared m_bDisableAllDefaultEvents flag unless a derived class
 * overrides it, so SetDisableAllDefaultEvents(true) makes all of them answer true at once.
 */
using System;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Runtime.ExceptionServices;

namespace DordeNia
{
    public class WChartDisplayEventMapper : IDisposable
    {
        /// <summary>
        /// The display this mapper is registered on, or null while detached.
        /// </summary>
        protected WChartDisplay m_pWCD ;
        /// <summary>
        /// False by default, so every non-overridden hook answers false.
        /// </summary>
        protected bool m_bDisableAllDefaultEvents;

        /// <summary>
        /// Registers on the given display right away; a null display leaves the mapper detached.
        /// </summary>
        public WChartDisplayEventMapper (WChartDisplay pWCD)
        {
            m_pWCD = pWCD;
            m_bDisableAllDefaultEvents = false;
            if (m_pWCD != null)
            {
                m_pWCD.SetEventMapper(this);
            }
        }

        /// <summary>
        /// Detached until SetChartDisplay is called.
        /// </summary>
        public WChartDisplayEventMapper()
        {
            m_pWCD = null;
            m_bDisableAllDefaultEvents = false;
        }

        /// <summary>
        /// Clears the display's mapper and then its own reference, so neither side keeps the other.
        /// </summary>
        private void ReleaseChartDisplay()
        {
            if (m_pWCD != null)
            {
                m_pWCD.SetEventMapper(null);
                m_pWCD = null;
            }
        }


        /// <summary>
        /// A call with the current display does nothing; otherwise the old display is unregistered
        /// before the new one is registered, and null only detaches.
        /// </summary>
        public void SetChartDisplay (WChartDisplay pWCD)
        {
            if (m_pWCD != pWCD)
            {
                if (m_pWCD != null)
                {
                    m_pWCD.SetEventMapper(null);
                }
                m_pWCD = pWCD;
                if (pWCD != null)
                {
                    pWCD.SetEventMapper(this);
                }
            }
        }

        public WChartDisplay GetChartDisplay() { return (m_pWCD); }


        /// <summary>
        /// Changes the answer of every hook not overridden, from the next event on.
        /// </summary>
        public void SetDisableAllDefaultEvents([MarshalAs(UnmanagedType.U1)]bool bDisableAllDefaultEvents)
        {
            m_bDisableAllDefaultEvents = bDisableAllDefaultEvents;
        }

        [return: MarshalAs(UnmanagedType.U1)]
        public bool GetDisableAllDefaultEvents() { return (m_bDisableAllDefaultEvents); }

        /// <summary>
        /// Empty notifications for derived classes; they return nothing, so they cannot affect the
        /// display's handling.
        /// </summary>
        public virtual void NotifyPaint() { }
        public virtual void NotifySizeChanged(System.EventArgs e) { }

        /// <summary>
        /// Each Custom hook receives the raw event arguments and, in this base, returns only the
        /// flag.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomMouseDown(MouseEventArgs e) { return(m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomMouseMove(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomMouseUp(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomMouseDoubleClick(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomMouseWheel(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomKeyDown(KeyEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomKeyUp(KeyEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomDragEnter(DragEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomDragOver(DragEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomDragLeave(System.EventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomDragDrop(DragEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomGiveFeedback(GiveFeedbackEventArgs e) { return (m_bDisableAllDefaultEvents); }

        /// <summary>
        /// Gets the pinch position already transformed into integers, together with the recognizer
        /// that carries the gesture's state and factors.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool CustomDoPinchGesture(int iTransformedX, int iTransformedY, WPinchGestureRecognizer sender) { return (m_bDisableAllDefaultEvents); }

        // Events to enable/disable defaults
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool DecideMouseDown(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        /// <summary>
        /// Each Decide hook, like DecideMouseDown above, returns only the flag in this base.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool DecideMouseUp(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool DecideMouseDoubleClick(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool DecideMouseMoveDragBegin(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool DecideMouseWheel(MouseEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool DecideKeyDown(KeyEventArgs e) { return (m_bDisableAllDefaultEvents); }

        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool DecideKeyUp(KeyEventArgs e) { return (m_bDisableAllDefaultEvents); }

        /// <summary>
        /// Gets the click position and the context menu as it stands, so an override can change the
        /// menu before answering.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool DecideContextMenuFilterAndAdd(int X, int Y, ContextMenuStrip pCurrentContextMenu) { return (m_bDisableAllDefaultEvents); }

        /// <summary>
        /// The class has no finalizer, so only the disposing path does work: it unregisters from
        /// the display.
        /// </summary>
        [HandleProcessCorruptedStateExceptions]
        protected virtual void Dispose([MarshalAs(UnmanagedType.U1)] bool bDisposing)
        {
            if (bDisposing)
            {
                ReleaseChartDisplay();
            }
        }


        /// <summary>
        /// Unregisters from the display; after this the mapper can be attached again with
        /// SetChartDisplay.
        /// </summary>
        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
    }
} /* namespace DordeNia */
