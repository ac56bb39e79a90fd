/*
 * Lets managed code drive a native blitter through an interface pointer. It covers attaching and
 * detaching layer frames, setting the target window, size, output rectangle, render bitmap,
 * background colour and text options, and triggering full or per-layer updates. Reference is set
 * by a constructor or later by SetIFReference. Every wrapper passes its current value to
 * CallNative along with the native member name, its signature list and its return types. Wrappers
 * with ref parameters box those values into the argument array and copy each slot back after the
 * call, so anything left in a slot becomes the caller's new value.
 */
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
        /// <summary>
        /// Public and reassignable. Because the wrappers read it on each call, a write through
        /// SetIFReference or directly to the field takes effect on the very next call.
        /// </summary>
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
        /// <summary>
        /// Typed counterpart of the IntPtr overload, for callers that already hold a
        /// CalteVik.IBlitter* in unsafe code.
        /// </summary>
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
            // Only the field changes. The previous pointer is neither released nor passed
            // anywhere.
            Reference = Arg;
        }
        /// <summary>
        /// Every layer-frame parameter in these signatures is spelled as the pointer
        /// CalteVik::ILayerFrame*, while the wrappers take a managed ILayerFrame by ref.
        /// </summary>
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
        /// <summary>
        /// The single entry is native unsigned int, matched by the UInt32 parameter of SetBgColour.
        /// </summary>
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
        /// <summary>
        /// Update takes the erase flag before the frame, which is why its wrapper reads the frame
        /// back from index 1.
        /// </summary>
        private List<string> Update9_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        /// <summary>
        /// Takes no arguments. The result type is named only at the call site.
        /// </summary>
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
        /// <summary>
        /// The frame is the only parameter; the counter comes back as the return value, typed
        /// unsigned int.
        /// </summary>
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
        /// <summary>
        /// The frame comes last, after the flag and two layer indices, so the wrapper reads it back
        /// from slot 3.
        /// </summary>
        private List<string> UpdateLayers16_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("bool");
            lSignature.Add("int");
            lSignature.Add("int");
            lSignature.Add("CalteVik::ILayerFrame*");
            return lSignature;
        }
        /// <summary>
        /// AttachLayerFrame and DetachLayerFrame list the same single frame pointer and differ only
        /// in the native member name passed to CallNative.
        /// </summary>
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

        /// <summary>
        /// The frame is boxed into slot 0 and read back afterwards. If the slot is left untouched,
        /// the caller's variable ends up holding the same object it passed in.
        /// </summary>
        public virtual unsafe void SetLayerFrame(ref ILayerFrame pILayerFrame)
        {
            object[] __Args = new object[] { pILayerFrame };
            CallNative(Reference, "SetLayerFrame", SetLayerFrame0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The cast throws InvalidCastException if the slot holds something other than an
            // ILayerFrame or null. In that case pILayerFrame keeps its old value.
            pILayerFrame = (ILayerFrame)__Args[0];
        }

        /// <summary>
        /// Only pWidgetAdapter is copied back. The two bool flags go in by value, and their slots
        /// are not read after the call.
        /// </summary>
        public virtual unsafe void SetWindow(ref IWidgetAdapter pWidgetAdapter, bool bLogMessages, bool bCreateWindow)
        {
            object[] __Args = new object[] { pWidgetAdapter, bLogMessages, bCreateWindow };
            CallNative(Reference, "SetWindow", SetWindow1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pWidgetAdapter = (IWidgetAdapter)__Args[0];
        }

        /// <summary>
        /// Any boxed struct fits the ValueType parameter, and the signature presents it to
        /// CallNative as void*.
        /// </summary>
        public virtual unsafe void SetWindowHandle(ref ValueType pWindowHandle, bool bLogMessages, bool bCreateWindow)
        {
            object[] __Args = new object[] { pWindowHandle, bLogMessages, bCreateWindow };
            CallNative(Reference, "SetWindowHandle", SetWindowHandle2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pWindowHandle = (ValueType)__Args[0];
        }

        public virtual unsafe void SetWindowSize(int iWidth, int iHeight, ref ILayerFrame pILayerFrame)
        {
            object[] __Args = new object[] { iWidth, iHeight, pILayerFrame };
            CallNative(Reference, "SetWindowSize", SetWindowSize3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The frame is the third element, so it comes back from index 2. The width and height
            // slots are ignored afterwards.
            pILayerFrame = (ILayerFrame)__Args[2];
        }

        public virtual unsafe void SetOutputRect(ref CRect_int rOut, ref ILayerFrame pILayerFrame)
        {
            object[] __Args = new object[] { rOut, pILayerFrame };
            CallNative(Reference, "SetOutputRect", SetOutputRect4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The two ref arguments are copied back in order, rOut first and then pILayerFrame. If
            // the second cast throws, rOut has already been updated.
            rOut = (CRect_int)__Args[0]; pILayerFrame = (ILayerFrame)__Args[1];
        }

        public virtual unsafe void SetRenderBitmap(ref IRenderBitmap pRenderBitmap)
        {
            object[] __Args = new object[] { pRenderBitmap };
            CallNative(Reference, "SetRenderBitmap", SetRenderBitmap5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pRenderBitmap = (IRenderBitmap)__Args[0];
        }

        /// <summary>
        /// The colour travels as an unsigned 32-bit value, so the full range passes unchanged. For
        /// example, 0xFFFFFFFF stays 4294967295 rather than becoming -1.
        /// </summary>
        public virtual unsafe void SetBgColour(UInt32 lBgColour_RGB)
        {
            object[] __Args = new object[] { lBgColour_RGB };
            CallNative(Reference, "SetBgColour", SetBgColour6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetEnableTextAntialiasing(bool bEnable)
        {
            object[] __Args = new object[] { bEnable };
            CallNative(Reference, "SetEnableTextAntialiasing", SetEnableTextAntialiasing7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetEnableTextKerning(bool bEnable)
        {
            object[] __Args = new object[] { bEnable };
            CallNative(Reference, "SetEnableTextKerning", SetEnableTextKerning8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void Update(bool bEraseBackground, ref ILayerFrame pILayerFrame)
        {
            object[] __Args = new object[] { bEraseBackground, pILayerFrame };
            CallNative(Reference, "Update", Update9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pILayerFrame = (ILayerFrame)__Args[1];
        }

        public virtual unsafe IChartDisplaySurfaceManagement ChartDisplaySurfaceManagement()
        {
            object[] __Args = new object[] { };
            // The concrete wrapper type CIChartDisplaySurfaceManagement is requested, while the
            // method returns the interface. A null result passes through the interface cast as
            // null.
            object __RetVal = CallNative(Reference, "ChartDisplaySurfaceManagement", ChartDisplaySurfaceManagement10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIChartDisplaySurfaceManagement), "CalteVik::IChartDisplaySurfaceManagement*", __Args);
            return (IChartDisplaySurfaceManagement)__RetVal;
        }

        public virtual unsafe void NotifyPerformanceData(PerformanceDisplay ePerformanceDisplay, int iUpdatePhase, int lPaintStartTime, int lPaintEndTime)
        {
            // The two times are boxed as C# int and take slots 2 and 3, which line up with the two
            // trailing long entries of NotifyPerformanceData11_Signature.
            object[] __Args = new object[] { ePerformanceDisplay, iUpdatePhase, lPaintStartTime, lPaintEndTime };
            CallNative(Reference, "NotifyPerformanceData", NotifyPerformanceData11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetFontTestMode(bool bEnableTestMode)
        {
            object[] __Args = new object[] { bEnableTestMode };
            CallNative(Reference, "SetFontTestMode", SetFontTestMode12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void SetLogMessages(bool bLogMessages)
        {
            object[] __Args = new object[] { bLogMessages };
            CallNative(Reference, "SetLogMessages", SetLogMessages13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe UInt32 GetLayerChangeCounter(ref ILayerFrame pILayerFrame)
        {
            object[] __Args = new object[] { pILayerFrame };
            object __RetVal = CallNative(Reference, "GetLayerChangeCounter", GetLayerChangeCounter14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UInt32), "unsigned int", __Args);
            // The frame is copied back before the result is unboxed, so the caller's variable is
            // updated even if the UInt32 unbox on the next line throws.
            pILayerFrame = (ILayerFrame)__Args[0];
            return (UInt32)__RetVal;
        }

        public virtual unsafe void GetLayerIds(ref ILayerFrame pILayerFrame, ref List<String> vLayerIds)
        {
            object[] __Args = new object[] { pILayerFrame, vLayerIds };
            CallNative(Reference, "GetLayerIds", GetLayerIds15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // vLayerIds is read back from slot 1, so the caller ends up with whatever list that
            // slot holds after the call, whether the instance passed in or a replacement.
            pILayerFrame = (ILayerFrame)__Args[0]; vLayerIds = (List<String>)__Args[1];
        }

        public virtual unsafe bool UpdateLayers(bool bEraseBackground, int iFirstLayer, int iLastLayer, ref ILayerFrame pILayerFrame)
        {
            // The layer indices are passed unchecked, so an iFirstLayer greater than iLastLayer
            // reaches CallNative as given.
            object[] __Args = new object[] { bEraseBackground, iFirstLayer, iLastLayer, pILayerFrame };
            object __RetVal = CallNative(Reference, "UpdateLayers", UpdateLayers16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            pILayerFrame = (ILayerFrame)__Args[3];
            return (bool)__RetVal;
        }

        public virtual unsafe void AttachLayerFrame(ref ILayerFrame pILayerFrame)
        {
            object[] __Args = new object[] { pILayerFrame };
            CallNative(Reference, "AttachLayerFrame", AttachLayerFrame17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Reads the frame back from slot 0 exactly as SetLayerFrame does.
            pILayerFrame = (ILayerFrame)__Args[0];
        }

        public virtual unsafe void DetachLayerFrame(ref ILayerFrame pILayerFrame)
        {
            object[] __Args = new object[] { pILayerFrame };
            CallNative(Reference, "DetachLayerFrame", DetachLayerFrame18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Mirrors AttachLayerFrame. Only the native name and the signature method differ.
            pILayerFrame = (ILayerFrame)__Args[0];
        }
    }
}
#pragma warning restore 1692, 1591
