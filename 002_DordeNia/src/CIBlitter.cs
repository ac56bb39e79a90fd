using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
#pragma warning disable 1692, 1591

namespace DordeNia
{
    /// <summary>
    /// Wraps a native IBlitter interface pointer. No constructor here allocates a native object or
    /// passes the pointer to CopyObject. Reference is either null or exactly the pointer the caller
    /// supplied.
    /// </summary>
    public class CIBlitter : CWrapperHelper, IBlitter
    {
        public unsafe CalteVik.IBlitter* Reference ;

        /// <summary>
        /// Reference stays null until SetIFReference assigns it.
        /// </summary>
        public unsafe CIBlitter()
        {
            bool Return = false;
            try
            {

                Reference = null;
                Return = true;
            }
            finally
            {
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// The IntPtr value is stored as the interface pointer without any check. IntPtr.Zero
        /// yields a null Reference.
        /// </summary>
        public unsafe CIBlitter(IntPtr Arg)
        {
            bool Return = false;
            try
            {

                Reference = (CalteVik.IBlitter*)(Arg.ToPointer());
                Return = true;
            }
            finally
            {
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        public unsafe CIBlitter(CalteVik.IBlitter* Arg)
        {
            bool Return = false;
            try
            {

                Reference = (CalteVik.IBlitter*)(Arg);
                Return = true;
            }
            finally
            {
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Overwrites Reference without any check, so null is accepted.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IBlitter* Arg)
        {
            Reference = Arg;
        }
        private List<string> SetLayerFrame0_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        /// <summary>
        /// SetWindow and SetWindowHandle share the same two trailing bool parameters. Only the
        /// first parameter differs: an adapter pointer versus a raw handle passed as void*.
        /// </summary>
        private List<string> SetWindow1_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::IWidgetAdapter*");
            lSignature.Add("bool");
            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> SetWindowHandle2_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("void*");
            lSignature.Add("bool");
            lSignature.Add("bool");
            return lSignature;
        }
        /// <summary>
        /// Two ints come first, followed by the layer frame. SetOutputRect4 takes the same trailing
        /// frame after a CRect&lt;int&gt;.
        /// </summary>
        private List<string> SetWindowSize3_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("int");
            lSignature.Add("int");
            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        private List<string> SetOutputRect4_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CRect<int>");
            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        private List<string> SetRenderBitmap5_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::IRenderBitmap*");
            return lSignature;
        }
        private List<string> SetBgColour6_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("unsigned int");
            return lSignature;
        }
        private List<string> SetEnableTextAntialiasing7_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> SetEnableTextKerning8_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> Update9_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        private List<string> ChartDisplaySurfaceManagement10_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        /// <summary>
        /// Native long is listed for the last two arguments. Under the Windows native ABI that type
        /// is 32 bits, not the 64 bits of a C# long.
        /// </summary>
        private List<string> NotifyPerformanceData11_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CChartDisplay::PerformanceDisplay");
            lSignature.Add("int");
            lSignature.Add("long");
            lSignature.Add("long");
            return lSignature;
        }
        private List<string> SetFontTestMode12_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> SetLogMessages13_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            return lSignature;
        }
        private List<string> GetLayerChangeCounter14_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        /// <summary>
        /// The std::vector&lt;std::string&gt; is the second parameter, after the frame pointer.
        /// </summary>
        private List<string> GetLayerIds15_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::ILayerFrame*");
            lSignature.Add("std::vector<std::string>");
            return lSignature;
        }
        private List<string> UpdateLayers16_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            lSignature.Add("int");
            lSignature.Add("int");
            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        private List<string> AttachLayerFrame17_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        private List<string> DetachLayerFrame18_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
    }
}
#pragma warning restore 1692, 1591
