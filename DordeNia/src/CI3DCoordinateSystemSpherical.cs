/*
 * Wraps a native spherical coordinate system held in Reference and forwards each operation through
 * CallNative. Each call passes the native method name, a per-method list of native parameter type
 * strings, the calling MethodInfo, the managed and native return types, and the boxed arguments.
 * Besides the two accessors that return smart-pointer wrappers, it carries a bool ThetaAsLatitude
 * pair and a double RadiusAtCenter pair. Every forwarding method reads Reference unchanged, so a
 * constructor or SetIFReference must supply a valid pointer first. Signature suffixes count up
 * from 0 to 5 in declaration order, one per native method.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
    public partial class CI3DCoordinateSystemSpherical : CWrapperHelper, DordeNia.I3DCoordinateSystemSpherical
    {
        // the unmanaged reference pointer for this wrapper object
        public unsafe CalteVik.I3DCoordinateSystemSpherical* Reference;
        // constructor
        public unsafe CI3DCoordinateSystemSpherical()
        {
            // Reference stays null until SetIFReference supplies a pointer. The constructors here
            // have the same shape as those in the Cartesian and cylindrical wrappers.
            bool ok = false;
            try
            {
                this.Reference = null;
                ok = true;
            }
            finally
            {
                // Dispose(true) is reached only when the try block exits by an exception, since ok
                // becomes true right after the assignment.
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        // constructor
        public unsafe CI3DCoordinateSystemSpherical(System.IntPtr Arg)
        {
            bool ok = false;
            try
            {
                // The pointer is stored as-is, unlike the 4x4 matrix wrapper, which copies. The
                // native object must stay valid while this wrapper uses it.
                this.Reference = (CalteVik.I3DCoordinateSystemSpherical*)Arg.ToPointer();
                ok = true;
            }
            finally
            {
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        // constructor
        public unsafe CI3DCoordinateSystemSpherical(CalteVik.I3DCoordinateSystemSpherical* Arg)
        {
            bool ok = false;
            try
            {
                this.Reference = Arg;
                ok = true;
            }
            finally
            {
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        /// <summary>
        /// Replaces the pointer only, with no null check.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DCoordinateSystemSpherical* Arg)
        {
            // Any pointer is stored, null included, and every later call passes a null Reference
            // on to CallNative as it is.
            this.Reference = (CalteVik.I3DCoordinateSystemSpherical*)Arg;
        }
        /// <summary>
        /// Both no-argument accessors get empty lists, and each call makes a new one.
        /// </summary>
        private System.Collections.Generic.List<string> sp3DCoordinateSystem0_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        private System.Collections.Generic.List<string> BaseObject1_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        /// <summary>
        /// SetThetaAsLatitude takes a single bool, and its getter takes no parameters.
        /// </summary>
        private System.Collections.Generic.List<string> SetThetaAsLatitude2_Signature()
        {
            // This single entry must stay in step with the one boxed bool that SetThetaAsLatitude
            // places in its argument array.
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        private System.Collections.Generic.List<string> GetThetaAsLatitude3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        /// <summary>
        /// The same RadiusAtCenter pair as in the cylindrical wrapper: Set takes a double and Get
        /// takes none.
        /// </summary>
        private System.Collections.Generic.List<string> SetRadiusAtCenter4_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            return ret;
        }
        private System.Collections.Generic.List<string> GetRadiusAtCenter5_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }

        public virtual unsafe CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem sp3DCoordinateSystem()
        {
            object[] __Args = new object[] { };
            // The native return type is given by its full template spelling, next to the managed
            // wrapper type that the result is cast to below.
            object __RetVal = CallNative(Reference, "sp3DCoordinateSystem", sp3DCoordinateSystem0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystem,CalteVik::I3DCoordinateSystem>", __Args);
            return (CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem)__RetVal;
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe void SetThetaAsLatitude(bool bThetaAsLatitude)
        {
            // The bool is boxed and sent with the native return type "void", because the setter
            // returns nothing.
            object[] __Args = new object[] { bThetaAsLatitude };
            CallNative(Reference, "SetThetaAsLatitude", SetThetaAsLatitude2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetThetaAsLatitude()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetThetaAsLatitude", GetThetaAsLatitude3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Unboxing needs a boxed bool. A null result would throw NullReferenceException, and
            // any other type would throw InvalidCastException.
            return (bool)__RetVal;
        }

        public virtual unsafe void SetRadiusAtCenter(double dRadiusAtCenter)
        {
            object[] __Args = new object[] { dRadiusAtCenter };
            // The boxed double lines up with the single "double" entry of
            // SetRadiusAtCenter4_Signature.
            CallNative(Reference, "SetRadiusAtCenter", SetRadiusAtCenter4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe double GetRadiusAtCenter()
        {
            object[] __Args = new object[] { };
            // The managed type typeof(double) and the native type name "double" are passed
            // together, and the result is unboxed from object.
            object __RetVal = CallNative(Reference, "GetRadiusAtCenter", GetRadiusAtCenter5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }
    }
}
