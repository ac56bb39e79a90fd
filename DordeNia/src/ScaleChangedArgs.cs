/*
 * Event data describing a scale by its index with a lower and an upper bound; all three are set by
 * a constructor and exposed through read-only properties.
 */
using System;
using System.Runtime.InteropServices;

namespace DordeNia
{
    public class ScaleChangedArgs : EventArgs, IDisposable
    {
        private int                    m_iScaleIndex;
        private double                 m_dScaleMin;
        private double                 m_dScaleMax;

        public ScaleChangedArgs()
        {
            m_iScaleIndex = 0;
            // Default bounds are -1.0E+30 and 1.0E+30 with index 0, so the parameterless object
            // has ScaleMin below ScaleMax.
            m_dScaleMin = -1.0E+30;
            m_dScaleMax = 1.0E+30;
        }

        /// <summary>
        /// Values are stored unchecked: a call such as (2, 5.0, 1.0) keeps ScaleMin 5.0 above
        /// ScaleMax 1.0, and negative indices are kept too.
        /// </summary>
        public ScaleChangedArgs(int iScaleIndex, double dScaleMin, double dScaleMax)
        {
            m_iScaleIndex = iScaleIndex;
            m_dScaleMin = dScaleMin;
            m_dScaleMax = dScaleMax;
        }

        void _ctor()
        {
        }

        public int ScaleIndex
        {
            get
            {
                return m_iScaleIndex;
            }
        }

        public double ScaleMin
        {
            get
            {
                return m_dScaleMin;
            }
        }

        public double ScaleMax
        {
            get
            {
                return m_dScaleMax;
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
