/*
 * Event data with one flag, CompletelyVisible, set once by a constructor and not changed
 * afterwards; the parameterless constructor yields false.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class DOOutsideViewChangedArgs : EventArgs, IDisposable
    {
        private bool                    m_bCompletelyVisible;

        public DOOutsideViewChangedArgs()
        {
            m_bCompletelyVisible = false;
        }

        public DOOutsideViewChangedArgs(
            [MarshalAs(UnmanagedType.U1)]
            bool bCompletelyVisible)
        {
            m_bCompletelyVisible = bCompletelyVisible;
        }

        void _ctor()
        {
        }

        public bool CompletelyVisible
        {
            // The getter's bool result is marshalled as one byte, matching the U1 marshalling on
            // the constructor parameter.
            [return: MarshalAs(UnmanagedType.U1)]
            get
            {
                return m_bCompletelyVisible;
            }
        }

        /// <summary>
        /// Disposal touches no state because _ctor is empty, so the object can still be read.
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
