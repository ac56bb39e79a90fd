namespace DordeNia
{
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// Implementation class of interface I3DDiagramArea.
    /// </summary>
    public class CI3DDiagramArea : CWrapperHelper, I3DDiagramArea
    {
        /// <summary>
        /// Native interface pointer that the wrapper calls into. It is null after the parameterless
        /// constructor and stays null until SetIFReference or another constructor supplies a
        /// pointer.
        /// </summary>
        public unsafe CalteVik.I3DDiagramArea* Reference;

        public unsafe CI3DDiagramArea()
        {
            // The flag is set only as the try block's last statement, so the finally block calls
            // base.Dispose(true) only when the assignment above throws before finishing.
            bool __call_dispose_on_error = false;
            try
            {
                Reference = null;
                __call_dispose_on_error = true;
            }
            finally
            {
                if (!__call_dispose_on_error)
                {
                    base.Dispose(true);
                }
            }
        }

        public unsafe CI3DDiagramArea(IntPtr Arg)
        {
            bool __call_dispose_on_error = false;
            try
            {
                // The IntPtr is reinterpreted as the native interface pointer without a check.
                // IntPtr.Zero gives a null Reference, just as the parameterless constructor does.
                Reference = (CalteVik.I3DDiagramArea*)Arg.ToPointer();
                __call_dispose_on_error = true;
            }
            finally
            {
                if (!__call_dispose_on_error)
                {
                    base.Dispose(true);
                }
            }
        }

        public unsafe CI3DDiagramArea(CalteVik.I3DDiagramArea* Arg)
        {
            bool __call_dispose_on_error = false;
            try
            {
                // The pointer is stored as given. This constructor neither copies the native
                // object nor takes ownership of it.
                Reference = Arg;
                __call_dispose_on_error = true;
            }
            finally
            {
                if (!__call_dispose_on_error)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Replaces the held pointer with no disposal step and no null check, so the caller decides
        /// which native object the wrapper refers to.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DDiagramArea* Arg)
        {
            Reference = Arg;
        }

        /// <summary>
        /// Each *_Signature method returns the parameter types of one wrapped native call, listed
        /// in call order. The numeric suffix gives the method's position in that call list.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            // An empty list means the call takes no parameters.
            return new List<string>();
        }

        private List<string> LayoutableObject1_Signature()
        {
            return new List<string>();
        }

        private List<string> DiagramArea2_Signature()
        {
            return new List<string>();
        }

        private List<string> SetAspectRatioEnable3_Signature()
        {
            List<string> list = new List<string>();
            list.Add("bool");
            return list;
        }

        private List<string> GetAspectRatioEnable4_Signature()
        {
            return new List<string>();
        }

        private List<string> SetFillFullSpace5_Signature()
        {
            List<string> list = new List<string>();
            list.Add("bool");
            return list;
        }

        private List<string> GetFillFullSpace6_Signature()
        {
            return new List<string>();
        }

        private List<string> SetViewRangeAutomatic7_Signature()
        {
            List<string> list = new List<string>();
            list.Add("bool");
            return list;
        }

        private List<string> GetViewRangeAutomatic8_Signature()
        {
            return new List<string>();
        }

        private List<string> SetViewRangeWorld9_Signature()
        {
            List<string> list = new List<string>();
            // The two points are the bounds of the world view range.
            list.Add("CalteVik::C3DPoint<float>");
            list.Add("CalteVik::C3DPoint<float>");
            return list;
        }

        private List<string> GetViewRangeWorld10_Signature()
        {
            List<string> list = new List<string>();
            // The getter lists the same two point types as the setter because the values come back
            // through the parameters.
            list.Add("CalteVik::C3DPoint<float>");
            list.Add("CalteVik::C3DPoint<float>");
            return list;
        }

        private List<string> SetCameraDirection11_Signature()
        {
            List<string> list = new List<string>();
            list.Add("double");
            list.Add("double");
            return list;
        }

        private List<string> GetCameraDirection12_Signature()
        {
            List<string> list = new List<string>();
            // The getter lists two doubles, the same as SetCameraDirection, because both values
            // come back through the parameters.
            list.Add("double");
            list.Add("double");
            return list;
        }

        private List<string> SetCameraDistance13_Signature()
        {
            List<string> list = new List<string>();
            list.Add("double");
            return list;
        }

        private List<string> ResetCameraDistance14_Signature()
        {
            return new List<string>();
        }

        private List<string> GetCameraDistance15_Signature()
        {
            return new List<string>();
        }

        private List<string> SetUpDirection16_Signature()
        {
            List<string> list = new List<string>();
            list.Add("CalteVik::C3DPoint<float>");
            return list;
        }

        private List<string> GetUpDirection17_Signature()
        {
            List<string> list = new List<string>();
            // The up direction comes back through a point parameter rather than as a return value,
            // so this list is not empty.
            list.Add("CalteVik::C3DPoint<float>");
            return list;
        }

        private List<string> SetOrthogonalProjection18_Signature()
        {
            List<string> list = new List<string>();
            list.Add("bool");
            return list;
        }

        private List<string> GetOrthogonalProjection19_Signature()
        {
            return new List<string>();
        }

        private List<string> SetPreferredRotationMode3D20_Signature()
        {
            List<string> list = new List<string>();
            list.Add("CalteVik::I3DDiagramArea::PreferredRotationMode3D");
            return list;
        }

        private List<string> GetPreferredRotationMode3D21_Signature()
        {
            return new List<string>();
        }
    }
}
