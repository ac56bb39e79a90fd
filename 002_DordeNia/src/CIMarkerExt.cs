using System;
using System.Collections.Generic;
using System.Reflection;

namespace DordeNia
{
    /// <summary>
    /// Wrapper interface for IMarkerExt unit and objects.
    /// </summary>
    public class CIMarkerExt : CWrapperHelper, IMarkerExt
    {
        #region -------------------------Public-----------------------------

        #region Constructors and Destructor

        /// <summary>
        /// CIMarkerExt constructor.
        /// </summary>
        public CIMarkerExt()
        {
            // Leaves Reference null until SetIFReference supplies an interface.
            // CSmartPtr_CMarkerExt_IMarkerExt declares no constructor, so it runs this one.
            unsafe
            {
                unsafe
        {
                    bool fail = false;

                    try
                    {
                        Reference = null;
                        fail = true;
                    }
                    finally
                    {
                        // The flag is set right after the assignment, so Dispose(true) runs only
                        // when the assignment throws.
                        if (!fail) this.Dispose(true);
                    }
                }
            }
        }

        /// <summary>
        /// CIMarkerExt constructor.
        /// </summary>
        /// <param name="Arg">IntPtr pointer to CIMarkerExt.</param>
        public CIMarkerExt(IntPtr Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {
                    // IntPtr.Zero gives a null Reference, matching the parameterless constructor.
                    Reference = (CalteVik.IMarkerExt*)Arg.ToPointer();
                    fail = true;
                }
                finally
                {
                    if (!fail) this.Dispose(true);
                }
            }
        }

        /// <summary>
        /// CIMarkerExt constructor.
        /// </summary>
        /// <param name="Arg">Pointer to CIMarkerExt.</param>
        unsafe public CIMarkerExt(CalteVik.IMarkerExt* Arg)
        {
            unsafe
            {
                bool fail = false;

                try
                {

                    // The pointer is stored as given, with no null check.
                    Reference = Arg;
                    fail = true;
                }
                finally
                {
                    if (!fail) this.Dispose(true);
                }
            }
        }

        #endregion

        /// <summary>
        /// Sets reference to IFoundation object.
        /// </summary>
        unsafe public void SetIFReference(CalteVik.IMarkerExt* Arg)
        {
            // This replaces the pointer only. The previous interface is neither disposed nor
            // released here.
            Reference = Arg;
        }

        /// <summary>
        /// Pointer to underlying IMarkerExt interface.
        /// </summary>
        unsafe public CalteVik.IMarkerExt* Reference;

        #endregion
        #region -------------------------Private-----------------------------
        /// <summary>
        /// Each list gives the native parameter types in parameter order, and an empty list means
        /// no parameters. The number suffix follows declaration order.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> ContextGroup1_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> DisplayObject2_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> HotSpotObject3_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> SetNeedsRefTrace4_Signature()
        {
            return new List<string>() {
                    "bool"
                };
        }

        private List<string> GetNeedsRefTrace5_Signature()
        {
            // This list is empty, so the getter takes no parameters, unlike its setter's single
            // bool.
            return new List<string>() {

                };
        }

        /// <summary>
        /// SetReferencedTrace and SetAdditionalHSObject each take a single char*. Their getters
        /// take nothing.
        /// </summary>
        private List<string> SetReferencedTrace6_Signature()
        {
            return new List<string>() {
                    "char*"
                };
        }

        private List<string> GetReferencedTrace7_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// There are three bool flags here, and GetTakeColorsFromRefTrace lists the same three
        /// types.
        /// </summary>
        private List<string> SetTakeColorsFromRefTrace8_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool",
                    "bool"
                };
        }

        private List<string> GetTakeColorsFromRefTrace9_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool",
                    "bool"
                };
        }

        /// <summary>
        /// The getter lists the same two bools as this setter. The same holds for the
        /// editable-values pair.
        /// </summary>
        private List<string> SetTakeValuesFromRefTrace10_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool"
                };
        }

        private List<string> GetTakeValuesFromRefTrace11_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool"
                };
        }

        /// <summary>
        /// The YY mode uses an enum declared on IDisplayObject, not one declared on IMarkerExt.
        /// </summary>
        private List<string> SetMarkerYYMode12_Signature()
        {
            return new List<string>() {
                    "CalteVik::IDisplayObject::GetNearestYYMode"
                };
        }

        private List<string> GetMarkerYYMode13_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> SetEditableValues14_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool"
                };
        }

        private List<string> GetEditableValues15_Signature()
        {
            return new List<string>() {
                    "bool",
                    "bool"
                };
        }

        private List<string> SetAdditionalHSObject16_Signature()
        {
            return new List<string>() {
                    "char*"
                };
        }

        private List<string> GetAdditionalHSObject17_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// The direction enum is declared on ICoreTypes.
        /// </summary>
        private List<string> SetMoveHandleDirection18_Signature()
        {
            return new List<string>() {
                    "CalteVik::ICoreTypes::MoveHandleDirection"
                };
        }

        private List<string> GetMoveHandleDirection19_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> DoUpdateDataDependencies20_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// This takes two doubles, and GetXLimits lists the same pair.
        /// </summary>
        private List<string> SetXLimits21_Signature()
        {
            return new List<string>() {
                    "double",
                    "double"
                };
        }

        private List<string> GetXLimits22_Signature()
        {
            return new List<string>() {
                    "double",
                    "double"
                };
        }

        private List<string> SetRefTraceSortMethod23_Signature()
        {
            return new List<string>() {
                    "CalteVik::IMarkerExt::RefTraceSortMethod"
                };
        }

        private List<string> GetRefTraceSortMethod24_Signature()
        {
            return new List<string>() {

                };
        }

        private List<string> SetCursorMoveMode25_Signature()
        {
            return new List<string>() {
                    "CalteVik::IMarkerExt::CursorMoveMode"
                };
        }

        private List<string> GetCursorMoveMode26_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// The mouse mode also uses an IDisplayObject enum, while the sort and cursor modes above
        /// use enums declared on IMarkerExt.
        /// </summary>
        private List<string> SetMouseMoveMode27_Signature()
        {
            return new List<string>() {
                    "CalteVik::IDisplayObject::GetNearestMouseMode"
                };
        }

        private List<string> GetMouseMoveMode28_Signature()
        {
            return new List<string>() {

                };
        }

        /// <summary>
        /// An int comes before the keyboard event, key and modifier key enums. The types are listed
        /// in native parameter order.
        /// </summary>
        private List<string> DoKeyEvent29_Signature()
        {
            return new List<string>() {
                    "int",
                    "CalteVik::IInputDeviceEventHandling::KeyboardEvent",
                    "CalteVik::IInputDeviceEventHandling::Key",
                    "CalteVik::IInputDeviceEventHandling::ModifierKey"
                };
        }

        #endregion
    }
}
