/*
 * Event data carrying one visibility flag, fixed at construction and read back through Visible;
 * the parameterless form reports false.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class DOEnableChangedArgs : EventArgs, IDisposable
    {
        private bool                    m_bVisible;

        public DOEnableChangedArgs()
        {
            m_bVisible = false;
        }

        /// <summary>
        /// The bool is marshalled as a single byte when this constructor is reached from unmanaged
        /// code.
        /// </summary>
        public DOEnableChangedArgs(
            [MarshalAs(UnmanagedType.U1)]
            bool bVisible)
        {
            m_bVisible = bVisible;
        }

        void _ctor()
        {
        }

        public bool Visible
        {
            [return: MarshalAs(UnmanagedType.U1)]
            get
            {
                return m_bVisible;
            }
        }

        /// <summary>
        /// Disposing runs _ctor, whose body is empty, so the flag can still be read after Dispose.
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
