/*
 * Wraps a native IWidgetAdapter pointer and forwards widget calls to it. These attach a chart
 * display, turn on-screen painting on or off, read the window id, X11 display, width and height,
 * and trigger a chart display update. Every forwarding method packs its arguments into an object
 * array and hands it to the inherited CallNative with Reference, the method name, a native
 * parameter type list from its _Signature helper, its reflection info, and the return type in .NET
 * and native form. Only SetChartDisplay copies a value back from the array afterwards.
 */
using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// The WinForms adapter for the widget adapter interface.
    /// </summary>
    public partial class CIWidgetAdapter : CWrapperHelper, IWidgetAdapter
    {
        /// <summary>
        /// Null after the parameterless constructor; SetIFReference or one of the other
        /// constructors has to supply it before calls reach a native object.
        /// </summary>
        unsafe public CalteVik.IWidgetAdapter* Reference;

        public unsafe CIWidgetAdapter()
        {
            bool success = false;
            try
            {
                Reference = null;
                success = true;
            }
            finally
            {
                if (!success)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Generate Reference Pointer from IntPtr
        /// </summary>
        /// <param name="Arg">The IntPtr</param>
        public unsafe CIWidgetAdapter(IntPtr Arg)
        {
            bool success = false;
            try
            {
                // Only the address is taken; no copy of the native object is made.
                Reference = (CalteVik.IWidgetAdapter*)Arg.ToPointer();
                success = true;
            }
            finally
            {
                if (!success)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Generate Reference Pointer from unsafe Pointer
        /// </summary>
        /// <param name="Arg">The unsafe Pointer to the object</param>
        public unsafe CIWidgetAdapter(CalteVik.IWidgetAdapter* Arg)
        {
            bool success = false;
            try
            {
                Reference = Arg;
                success = true;
            }
            finally
            {
                if (!success)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Sets C++ reference pointer
        /// </summary>
        /// <param name="Arg">Pointer to the C++ object</param>
        unsafe public void SetIFReference(CalteVik.IWidgetAdapter* Arg)
        {
            this.Reference = Arg;
        }

        /// <summary>
        /// The single entry names a pointer type while the wrapper puts a CChartDisplay into the
        /// array; this class does no conversion between the two itself.
        /// </summary>
        List<String> SetChartDisplay0_Signature()
        {
            List<String> parameters = new List<String>();
            parameters.Add("CalteVik::CChartDisplay*");
            return parameters;
        }

        List<String> SetPaintOnScreen1_Signature()
        {
            List<String> parameters = new List<String>();
            parameters.Add("bool");
            return parameters;
        }

        List<String> GetWidgetWinId2_Signature()
        {
            List<String> parameters = new List<String>();
            return parameters;
        }

        List<String> GetWidgetX11Display3_Signature()
        {
            List<String> parameters = new List<String>();
            return parameters;
        }

        List<String> GetWidgetWidth4_Signature()
        {
            List<String> parameters = new List<String>();
            return parameters;
        }

        List<String> GetWidgetHeight5_Signature()
        {
            List<String> parameters = new List<String>();
            return parameters;
        }

        List<String> TriggerCDUpdate6_Signature()
        {
            List<String> parameters = new List<String>();
            return parameters;
        }

        public virtual unsafe void SetChartDisplay(ref CChartDisplay pCD)
        {
            object[] __Args = new object[] { pCD };
            CallNative(Reference, "SetChartDisplay", SetChartDisplay0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Reads slot 0 back into pCD, so whatever is left in the array after the call replaces
            // the caller's argument.
            pCD = (CChartDisplay)__Args[0];
        }

        public virtual unsafe void SetPaintOnScreen(bool bPaintOnScreen)
        {
            object[] __Args = new object[] { bPaintOnScreen };
            CallNative(Reference, "SetPaintOnScreen", SetPaintOnScreen1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Declared as typeof(uint) and unsigned int, so callers should expect a boxed uint behind
        /// the ValueType and unbox it as uint, not int.
        /// </summary>
        public virtual unsafe System.ValueType GetWidgetWinId()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetWidgetWinId", GetWidgetWinId2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (System.ValueType)__RetVal;
        }

        /// <summary>
        /// Same return declaration as GetWidgetWinId, so the result is unboxed the same way.
        /// </summary>
        public virtual unsafe System.ValueType GetWidgetX11Display()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetWidgetX11Display", GetWidgetX11Display3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (System.ValueType)__RetVal;
        }

        public virtual unsafe Int32 GetWidgetWidth()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetWidgetWidth", GetWidgetWidth4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
            // Throws if the returned object is not a boxed Int32.
            return (Int32)__RetVal;
        }

        public virtual unsafe Int32 GetWidgetHeight()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetWidgetHeight", GetWidgetHeight5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Int32), "int", __Args);
            return (Int32)__RetVal;
        }

        /// <summary>
        /// Takes and returns nothing, yet the empty array and empty signature list are still passed
        /// to CallNative.
        /// </summary>
        public virtual unsafe void TriggerCDUpdate()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "TriggerCDUpdate", TriggerCDUpdate6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }
    }
}
