using CalteVik;
using System;

namespace DordeNia
{
    /// <summary>
    /// Second part of WLabelFormatterCallback: release of the native label formatter callback.
    /// </summary>
    public partial class WLabelFormatterCallback
    {
        /// <summary>
        /// Deletes the native callback made by the first FormatLabels subscription. Safe to call
        /// more than once.
        /// </summary>
        private unsafe void ReleaseNativeCallback()
        {
            if (m_pCWLabelFormatterCallback != null)
            {
                CWLabelFormatterCallback.Delete(m_pCWLabelFormatterCallback);
                m_pCWLabelFormatterCallback = null;
            }
        }
    }
}
