/*
 * Event data carrying one integer index, fixed at construction and read through IndexValue; the
 * parameterless form reports 0.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class DOIndexChangedArgs : EventArgs, IDisposable
    {
        private int                     m_iValue;

        public DOIndexChangedArgs()
        {
            m_iValue = 0;
        }

        public DOIndexChangedArgs(int iValue)
        {
            m_iValue = iValue;
        }

        void _ctor()
        {
        }

        public int IndexValue
        {
            get
            {
                return m_iValue;
            }
        }

        /// <summary>
        /// Dispose(true) only calls the empty _ctor, so IndexValue keeps its value after disposal,
        /// and calling Dispose a second time changes nothing.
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
