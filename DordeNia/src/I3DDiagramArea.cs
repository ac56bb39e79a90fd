/*
 * Wraps a native 3D diagram area interface pointer so managed code can read and set its aspect
 * ratio, fill mode, view range, camera direction and distance, up vector, projection and rotation
 * mode. A constructor or SetIFReference stores the pointer in Reference. Each wrapped method then
 * calls CallNative from the base class, passing that pointer, the native method name, the
 * parameter type list from its private *_Signature method, its own MethodInfo, and both the
 * managed and native return types. Arguments go in an object array in the same order as the
 * signature list, and getters with ref parameters copy their results back out of that array after
 * the call.
 */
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

        /// <summary>
        /// Leaves Reference null, so SetIFReference has to supply a pointer before wrapped calls
        /// reach a native object.
        /// </summary>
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
                    // The finally block does not catch, so the exception keeps propagating after
                    // this call and the caller never receives the partly built wrapper.
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// For callers that hold the native address as an IntPtr, this ends in the same state as
        /// the pointer overload below when given the same address.
        /// </summary>
        public unsafe CI3DDiagramArea(IntPtr Arg)
        {
            // This is the same guard as in the parameterless constructor.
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
            // Each wrapped method reads Reference when it runs, so every call made after this one
            // goes to the new object.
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

        /// <summary>
        /// A new list is built on each call, so a caller that changes the returned list does not
        /// change what later calls receive.
        /// </summary>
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

        /// <summary>
        /// The polar angle comes first and the azimuth second, the same order SetCameraDirection
        /// puts them in its argument array.
        /// </summary>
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

        /// <summary>
        /// Both this list and the one for GetCameraDistance are empty. The two calls differ only in
        /// name and in their return types, void and double.
        /// </summary>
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

        /// <summary>
        /// The enum is named by its C++ type nested in the interface, and the same string is passed
        /// as the native return type in GetPreferredRotationMode3D.
        /// </summary>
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

        /// <summary>
        /// Each wrapped method takes the same steps as this one. It boxes the arguments in
        /// signature order, calls CallNative, then casts the returned object to the managed return
        /// type. Here both the argument array and the signature list are empty, so the call is
        /// described as taking zero parameters.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // The native return type is given in full C++ form next to the managed typeof. A
            // returned object of any other type than the managed one makes the cast below throw
            // InvalidCastException.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
            return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDiagramArea_IDiagramArea DiagramArea()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DiagramArea", DiagramArea2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDiagramArea_IDiagramArea), "CalteVik::CSmartPtr<CalteVik::CDiagramArea,CalteVik::IDiagramArea>", __Args);
            return (CSmartPtr_CDiagramArea_IDiagramArea)__RetVal;
        }

        /// <summary>
        /// The setter passes typeof(void) and the native name void, and it ignores whatever
        /// CallNative returns.
        /// </summary>
        public virtual unsafe void SetAspectRatioEnable(bool bEnable)
        {
            // Boxing copies bEnable into the array, so changes made to the array element do not
            // reach the caller's variable.
            object[] __Args = new object[] { bEnable };
            CallNative(Reference, "SetAspectRatioEnable", SetAspectRatioEnable3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetAspectRatioEnable()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAspectRatioEnable", GetAspectRatioEnable4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing needs a boxed bool. A null result throws NullReferenceException, and a
            // value of another type throws InvalidCastException.
            return (bool)__RetVal;
        }

        public virtual unsafe void SetFillFullSpace(bool bFillFullSpace)
        {
            object[] __Args = new object[] { bFillFullSpace };
            CallNative(Reference, "SetFillFullSpace", SetFillFullSpace5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetFillFullSpace()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFillFullSpace", GetFillFullSpace6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetViewRangeAutomatic(bool bEnable)
        {
            object[] __Args = new object[] { bEnable };
            CallNative(Reference, "SetViewRangeAutomatic", SetViewRangeAutomatic7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetViewRangeAutomatic()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetViewRangeAutomatic", GetViewRangeAutomatic8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetViewRangeWorld(C3DPoint_float ViewWorldMin, C3DPoint_float ViewWorldMax)
        {
            // The minimum comes first, then the maximum, in the same order as the two point
            // entries in SetViewRangeWorld9_Signature.
            object[] __Args = new object[] { ViewWorldMin, ViewWorldMax };
            object __RetVal = CallNative(Reference, "SetViewRangeWorld", SetViewRangeWorld9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetViewRangeWorld(ref C3DPoint_float ViewWorldMin, ref C3DPoint_float ViewWorldMax)
        {
            // The caller's current values are placed in the array as inputs, and the array
            // elements are the only route by which the native results can come back.
            object[] __Args = new object[] { ViewWorldMin, ViewWorldMax };
            object __RetVal = CallNative(Reference, "GetViewRangeWorld", GetViewRangeWorld10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // These values are read back after the call. If CallNative leaves an element
            // unchanged, the caller gets its own input back; for example, a ViewWorldMin passed in
            // stays as it was unless __Args[0] was replaced.
            ViewWorldMin = (C3DPoint_float)__Args[0]; ViewWorldMax = (C3DPoint_float)__Args[1];
            // The bool result is returned apart from the copied points, so the caller gets both
            // the points and the returned flag.
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetCameraDirection(double dPolarTheta, double dAzimuthPhi)
        {
            object[] __Args = new object[] { dPolarTheta, dAzimuthPhi };
            object __RetVal = CallNative(Reference, "SetCameraDirection", SetCameraDirection11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetCameraDirection(ref double dPolarTheta, ref double dAzimuthPhi)
        {
            // As in GetViewRangeWorld, the two doubles go in as boxed copies and only the array
            // carries results back.
            object[] __Args = new object[] { dPolarTheta, dAzimuthPhi };
            object __RetVal = CallNative(Reference, "GetCameraDirection", GetCameraDirection12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Each element is unboxed as a double, so an element that CallNative replaced with a
            // value of another numeric type, such as a float, makes the cast throw.
            dPolarTheta = (double)__Args[0]; dAzimuthPhi = (double)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// This setter returns a bool from the native call, while ResetCameraDistance returns void.
        /// </summary>
        public virtual unsafe bool SetCameraDistance(double dDistance)
        {
            object[] __Args = new object[] { dDistance };
            object __RetVal = CallNative(Reference, "SetCameraDistance", SetCameraDistance13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void ResetCameraDistance()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "ResetCameraDistance", ResetCameraDistance14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe double GetCameraDistance()
        {
            object[] __Args = new object[] { };
            // Unboxing needs an exact boxed double. A boxed float or int is not converted, and the
            // cast throws InvalidCastException.
            object __RetVal = CallNative(Reference, "GetCameraDistance", GetCameraDistance15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        public virtual unsafe bool SetUpDirection(C3DPoint_float UpDirection)
        {
            object[] __Args = new object[] { UpDirection };
            object __RetVal = CallNative(Reference, "SetUpDirection", SetUpDirection16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetUpDirection(ref C3DPoint_float UpDirection)
        {
            // The single point is boxed on its own, so __Args[0] is the only element read back
            // below.
            object[] __Args = new object[] { UpDirection };
            object __RetVal = CallNative(Reference, "GetUpDirection", GetUpDirection17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The caller's UpDirection is overwritten with whatever sits in __Args[0] after the
            // call, which is the original value if CallNative did not replace it.
            UpDirection = (C3DPoint_float)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void SetOrthogonalProjection(bool bOrthogonal)
        {
            object[] __Args = new object[] { bOrthogonal };
            CallNative(Reference, "SetOrthogonalProjection", SetOrthogonalProjection18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetOrthogonalProjection()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetOrthogonalProjection", GetOrthogonalProjection19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetPreferredRotationMode3D(PreferredRotationMode3D ePreferredRotationMode3D)
        {
            // The managed enum value is boxed as it is, and CallNative is left to map it to the
            // native enum named in the signature list.
            object[] __Args = new object[] { ePreferredRotationMode3D };
            object __RetVal = CallNative(Reference, "SetPreferredRotationMode3D", SetPreferredRotationMode3D20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe PreferredRotationMode3D GetPreferredRotationMode3D()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetPreferredRotationMode3D", GetPreferredRotationMode3D21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(PreferredRotationMode3D), "CalteVik::I3DDiagramArea::PreferredRotationMode3D", __Args);
            // The cast succeeds only when the returned object unboxes to this enum, which makes
            // the managed enum type the one this getter can return.
            return (PreferredRotationMode3D)__RetVal;
        }
    }
}
