/*
 * Wraps a native IInputDeviceEventHandling pointer and forwards mouse, wheel, key, pinch-gesture
 * and repaint calls to it through CallNative, inherited from CWrapperHelper. Each forwarding
 * method packs its arguments into an object array. It passes that array to CallNative together
 * with Reference, the method name, a list of native parameter type names from its matching
 * _Signature helper, its reflection info, and the return type as both a .NET type and a native
 * spelling. Ref parameters are read back from the array after the call, so each one's array
 * position must match the index used to copy it back.
 */
using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// The WinForms adapter for the event handling responder interface.
    /// </summary>
    public partial class CIInputDeviceEventHandling : CWrapperHelper, IInputDeviceEventHandling
    {
        /// <summary>
        /// Raw native pointer passed first to every CallNative call in this class; the constructors
        /// and SetIFReference are the only code here that assign it.
        /// </summary>
        unsafe public CalteVik.IInputDeviceEventHandling* Reference;

        /// <summary>
        /// Leaves Reference null, so until SetIFReference is called every forwarding method passes
        /// a null pointer to CallNative.
        /// </summary>
        public unsafe CIInputDeviceEventHandling()
        {
            // The flag tells a normal exit from an exception in the finally block:
            // base.Dispose(true) runs only if the try body throws before success is set, so a
            // half-built wrapper is still disposed.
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
        public unsafe CIInputDeviceEventHandling(IntPtr Arg)
        {
            bool success = false;
            try
            {
                // The address is only reinterpreted, not copied, so the wrapper points at a native
                // object held elsewhere.
                Reference = (CalteVik.IInputDeviceEventHandling*)Arg.ToPointer();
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
        public unsafe CIInputDeviceEventHandling(CalteVik.IInputDeviceEventHandling* Arg)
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
        unsafe public void SetIFReference(CalteVik.IInputDeviceEventHandling* Arg)
        {
            // Overwrites the pointer in place; later calls go to the new object, and nothing is
            // done with the old one.
            this.Reference = Arg;
        }

        /// <summary>
        /// Native parameter type names, in the same order as the values in MouseEvent's argument
        /// array; keep the two in step when either is edited.
        /// </summary>
        List<String> MouseEvent0_Signature()
        {
            List<String> parameters = new List<String>();
            parameters.Add("CalteVik::IInputDeviceEventHandling::MouseEventType");
            parameters.Add("CalteVik::CPoint<float>");
            parameters.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
            return parameters;
        }

        List<String> WheelEvent1_Signature()
        {
            List<String> parameters = new List<String>();
            parameters.Add("float");
            parameters.Add("bool");
            parameters.Add("CalteVik::CPoint<float>");
            parameters.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
            return parameters;
        }

        List<String> KeyEvent2_Signature()
        {
            List<String> parameters = new List<String>();
            parameters.Add("CalteVik::IInputDeviceEventHandling::KeyboardEvent");
            parameters.Add("CalteVik::IInputDeviceEventHandling::Key");
            parameters.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
            return parameters;
        }

        List<String> PinchGestureEvent3_Signature()
        {
            List<String> parameters = new List<String>();
            parameters.Add("CalteVik::IInputDeviceEventHandling::GestureState");
            parameters.Add("CalteVik::CPoint<float>");
            parameters.Add("float");
            parameters.Add("float");
            parameters.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
            return parameters;
        }

        /// <summary>
        /// Empty because UpdatePainting takes no parameters.
        /// </summary>
        List<String> UpdatePainting4_Signature()
        {
            List<String> parameters = new List<String>();
            return parameters;
        }

        public virtual unsafe bool MouseEvent(MouseEventType eMouseEvent, ref CPoint_float Position, ModifierKey eModifierKey)
        {
            // Position is boxed into slot 1, which is why the copy-back below reads index 1.
            object[] __Args = new object[] { eMouseEvent, Position, eModifierKey };
            object __RetVal = CallNative(Reference, "MouseEvent", MouseEvent0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Position = (CPoint_float)__Args[1];
            // The cast assumes a boxed bool, matching typeof(bool); any other boxed type throws
            // InvalidCastException and null throws NullReferenceException.
            return (bool)__RetVal;
        }

        public virtual unsafe bool WheelEvent(float fDelta, bool bHorizontal, ref CPoint_float Position, ModifierKey eModifierKey)
        {
            object[] __Args = new object[] { fDelta, bHorizontal, Position, eModifierKey };
            object __RetVal = CallNative(Reference, "WheelEvent", WheelEvent1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Index 2 because Position is the third argument, after fDelta and bHorizontal.
            Position = (CPoint_float)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe bool KeyEvent(KeyboardEvent eKeyEvent, Key eKey, ModifierKey eModifierKey)
        {
            object[] __Args = new object[] { eKeyEvent, eKey, eModifierKey };
            object __RetVal = CallNative(Reference, "KeyEvent", KeyEvent2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // No copy-back: every KeyEvent parameter is passed by value.
            return (bool)__RetVal;
        }

        public virtual unsafe bool PinchGestureEvent(GestureState eGestureState, ref CPoint_float centerPoint, float fScaleFactor, float fRotationAngle, ModifierKey eModifierKey)
        {
            object[] __Args = new object[] { eGestureState, centerPoint, fScaleFactor, fRotationAngle, eModifierKey };
            object __RetVal = CallNative(Reference, "PinchGestureEvent", PinchGestureEvent3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // centerPoint sits at index 1, right after eGestureState.
            centerPoint = (CPoint_float)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool UpdatePainting()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "UpdatePainting", UpdatePainting4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }
    }
}
