/*
 * Event data holding one trace name string, fixed at construction and read back through
 * ReferencedTrace.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class DOReferencedTraceChangedArgs : EventArgs, IDisposable
    {
        private string                  m_sReferencedTrace;

        public DOReferencedTraceChangedArgs()
        {
            // The parameterless form leaves ReferencedTrace null, and the other constructor stores
            // its argument as given, null or empty included, so readers must handle null.
            m_sReferencedTrace = null;
        }

        public DOReferencedTraceChangedArgs(String sReferencedTrace)
        {
            m_sReferencedTrace = sReferencedTrace;
        }

        void _ctor()
        {
        }

        public string ReferencedTrace
        {
            get
            {
                return m_sReferencedTrace;
            }
        }

        /// <summary>
        /// Disposing does not clear the stored string.
        /// </summary>
        protected virtual void Dispose(
            [MarshalAs(UnmanagedType.U1)]
            bool A_0)
        {
            if (A_0)
            {
                _ctor();
            }
        }

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }
    }
}
