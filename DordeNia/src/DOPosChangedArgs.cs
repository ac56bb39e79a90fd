/*
 * Event data pairing which position changed, a DOChangedPos value, with its new numeric value;
 * both are set by a constructor and exposed read-only.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class DOPosChangedArgs : EventArgs, IDisposable
    {
        private DOChangedPos            m_eChangedPos;
        private double                  m_dPosValue;

        public DOPosChangedArgs()
        {
            // The parameterless form reports PosX with 0.0; the float literal converts exactly to
            // a double zero.
            m_eChangedPos = DOChangedPos.PosX;
            m_dPosValue = 0.0F;
        }

        /// <summary>
        /// No check ties dPosValue to eChangedPos, so any combination the caller passes is kept as
        /// given.
        /// </summary>
        public DOPosChangedArgs(DOChangedPos eChangedPos, double dPosValue)
        {
            m_eChangedPos = eChangedPos;
            m_dPosValue = dPosValue;
        }

        void _ctor()
        {
        }

        public DOChangedPos ChangedPos
        {
            get
            {
                return m_eChangedPos;
            }
        }

        public double PosValue
        {
            get
            {
                return m_dPosValue;
            }
        }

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
