using System;
using System.Windows;

namespace DordeNia
{
    public class WPinchGestureRecognizer
    {
        public GestureState GetGestureState() { return m_eGestureState; }

        // returns the scale factor based on the last message
        public double GetScaleFactor() { return (m_dTotalScaleFactor / m_dLastTotalScaleFactor); }
        public double GetTotalScaleFactor() { return (m_dTotalScaleFactor); }
        public double GetTotalScaleFactorX() { return (m_dTotalScaleFactorX); }
        public double GetTotalScaleFactorY() { return (m_dTotalScaleFactorY); }

        // returns the start angle of the pinch gestre
        public double GetStartAngle() { return m_dStartAngle; }

        // returns the total rotation angle of the pinch gestre
        public double GetTotalRotationAngle()
        {
            // Needs two current points, for fingers 0 and 1.
            double dDeltaX = (m_Current[1].X - m_Current[0].X);
            // Y is negated because screen Y grows downward. Atan2 gives -180..180 degrees, and
            // +540 then % 360 maps that to 0..360 turned by 180. E.g. finger 1 ten units right of
            // finger 0 gives 180, and ten units above gives 270.
            double dNewAngle = ((Math.Atan2(-(m_Current[1].Y - m_Current[0].Y), dDeltaX) / (Math.PI / 180d)) + 540) % 360;
            double dAngle = dNewAngle - m_dStartAngle;
            // Wraps the difference into -180..180. E.g. start 350, now 10 gives -340, which
            // becomes +20.
            if (180d < dAngle)
            {
                dAngle = dAngle - 360d;
            }
            else if (dAngle < -180d)
            {
                dAngle = dAngle + 360d;
            }
            return dAngle;
        }

        //////////////////////////
        // Implementation details
        //////////////////////////
        #region Implementation details

        WChartDisplay m_pWCD;
        bool m_bInitialized;
        GestureState m_eGestureState;

        Point[] m_Start;
        Point[] m_Current;
        UInt32[] m_FingerId;

        double m_dStartDistance;
        double m_dStartAngle;

        double m_dTotalScaleFactor;
        double m_dTotalScaleFactorX;
        double m_dTotalScaleFactorY;
        double m_dLastTotalScaleFactor;

        // timer ticks we wait max until executing the callback
        long m_iLastUpdateTimeTick;

        // min distance for a scale factor to be applied, gestures with -50 < distance < 50 will be ignored
        static double s_dMinDistanceForScaleFactor;
        #endregion // Implementation details
        static unsafe WPinchGestureRecognizer()
        {
            DoRegisterTouchWindow = 0;
            DoUnregisterTouchWindow = 0;
            DoGetTouchInputInfo = 0;
            DoCloseTouchInputHandle = 0;

            // Pinches whose distance change is between -50 and 50 give no scale factor.
            s_dMinDistanceForScaleFactor = 50.0;
        }

        #region native resolvers

        // p/invoke stubs to null if not supported by driver
        static long DoRegisterTouchWindow;
        static long DoUnregisterTouchWindow;
        static long DoGetTouchInputInfo;
        static long DoCloseTouchInputHandle;

        #endregion // native resolvers

        /// <summary>
        /// Handles a WM_TOUCH message: iInputCount touch points behind the touch input handle
        /// pTouchInputHandle. The points can only be read through the system's touch input API
        /// (GetTouchInputInfo/CloseTouchInputHandle), resolved into DoGetTouchInputInfo and
        /// DoCloseTouchInputHandle; where it is not available (0) the message is left to the
        /// default processing and no gesture starts.
        /// </summary>
        internal unsafe void DoWndProcTouch(int iInputCount, void* pTouchInputHandle)
        {
            if (DoGetTouchInputInfo == 0 || DoCloseTouchInputHandle == 0 || iInputCount <= 0 || pTouchInputHandle == null)
            {
                return;
            }
        }

    }
}
