using CalteVik;
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /// <summary>A callback to hand over your own formatter for value axis labels or program default values.
    /// To be constructed only from a formatter-object.
    /// </summary>
    /// <remarks>
    /// FormatLabel port required the implementation of a special Event callback. With it you are
    /// able to implement your own label formatting or take some or no action for own label formatting.
    /// </remarks>
    public partial class WLabelFormatterCallback : IDisposable
    {
        private WChartDisplayCore m_pWCD;

        string m_sObjectId;
        private unsafe CWLabelFormatterCallback * m_pCWLabelFormatterCallback;

        private FormatLabelHandler m_FormatLabelHandler;
        private bool m_bGetDefaultFormatting;

        /// <summary>
        ///Constructs a Callback to expose the ChartDisplay label formatter to .Net or to onverride
        /// label formatting at specific objects.
        /// </summary>
        /// <param name="pWCD">The parent WChartDispaly object.</param>
        /// <param name="sLabelFormatterObjectId">Object identifier of your own label formatter at any specific object.</param>
        /// <param name="bGetDefaultFormatting">Indicating if default label formatting is required at the callback.</param>
        public unsafe WLabelFormatterCallback(WChartDisplayCore pWCD, string sLabelFormatterObjectId, [MarshalAs(UnmanagedType.U1)] bool bGetDefaultFormatting)
        {
            m_pWCD = pWCD;

            m_sObjectId = sLabelFormatterObjectId;

            m_pCWLabelFormatterCallback = null;

            m_FormatLabelHandler = null;

            m_bGetDefaultFormatting = bGetDefaultFormatting;
        }

        /// <summary>
        /// The FormatLabels event triggered if a new label have to be formatted.
        /// </summary>
        public unsafe event FormatLabelHandler FormatLabels
        {
            add
            {
                // The native callback is created only once, on the first subscription, and is
                // kept when every handler has been removed. Later subscribers only join the
                // delegate chain.
                if(m_pCWLabelFormatterCallback == null)
                {
                    // New takes an sbyte pointer, so the id is copied into a null-terminated ANSI
                    // buffer in unmanaged memory, which must be released with FreeHGlobal.
                    IntPtr pObjectID = Marshal.StringToHGlobalAnsi(m_sObjectId);
                    unsafe
                    {
                        sbyte * psObjectID = (sbyte *)(pObjectID.ToPointer());

                        m_pCWLabelFormatterCallback = CWLabelFormatterCallback.New(psObjectID, (CalteVik.CChartDisplay * ) (m_pWCD.m_pCD), this, m_bGetDefaultFormatting);
                    }

                    // The ANSI copy is freed as soon as New returns, so the pointer passed to it
                    // is valid only during that call.
                    IntPtr pFreeMe = new IntPtr(pObjectID.ToPointer());
                    Marshal.FreeHGlobal(pFreeMe);
                }

                // This runs before the new handler joins the chain. Any formatting raised
                // synchronously by this refresh therefore does not reach the handler being added.
                TriggerLabelUpdate();

                // Combine with a null chain yields the new handler itself.
                m_FormatLabelHandler = (FormatLabelHandler)System.Delegate.Combine(m_FormatLabelHandler, value);
            }
            remove
            {
                // Removing the last handler leaves null; the native callback stays for reuse.
                m_FormatLabelHandler = (FormatLabelHandler)System.Delegate.Remove(m_FormatLabelHandler, value);
            }
        }

        /// <summary>
        /// Plumbing code for FormatLabels event.
        /// </summary>
        /// <param name="sender">The sender of the event.</param>
        /// <param name="e">The label formatting arguments.</param>
        public void raise_FormatLabels(Object sender, FormatLabelArgs e)
        {
            // With no subscribers, the arguments are returned to the caller untouched.
            if(m_FormatLabelHandler != null) m_FormatLabelHandler(sender, e);
        }

        /// <summary>
        /// Attempt to re-render Label Formatter
        /// </summary>
        public void TriggerLabelUpdate()
        {
            // Without a chart wrapper there is nothing to refresh, so the call does nothing.
            if(m_pWCD.m_pChartDisplayWrapper != null)
            {
                WP_LabelFormatterBase xIF = new WP_LabelFormatterBase(m_sObjectId, m_pWCD.m_pChartDisplayWrapper);

                // Only a formatter object that resolves under this id is marked changed.
                if(xIF.IsValid())
                {
                    xIF.SetChanged();
                }
            }
        }

        /// <summary>
        /// Only the true path releases the native callback.
        /// </summary>
        protected virtual void Dispose([MarshalAs(UnmanagedType.U1)] Boolean A_0)
        {
            if(A_0)
            {
                ReleaseNativeCallback();

            }
        }

        public void Dispose()
        {
            Dispose(true);
            System.GC.SuppressFinalize(this);
        }
    }
}
