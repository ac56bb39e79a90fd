/*
 * Wraps a native cylindrical coordinate system held in the Reference pointer and forwards each
 * operation through CallNative. Every forwarding method passes the native method name, a freshly
 * built list of native parameter type strings, its own MethodInfo, the managed and native return
 * types, and the arguments boxed in an object array. Reference is the only state. It is set by a
 * constructor or SetIFReference and read unchanged by every call, so it must point at a live
 * native object before any forwarding method runs. Results come back as object and are cast to the
 * declared return type.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
    public partial class CI3DCoordinateSystemCylindrical : CWrapperHelper, DordeNia.I3DCoordinateSystemCylindrical
    {
        // the unmanaged reference pointer for this wrapper object
        public unsafe CalteVik.I3DCoordinateSystemCylindrical* Reference;
        // constructor
        public unsafe CI3DCoordinateSystemCylindrical()
        {
            // Reference stays null until SetIFReference supplies a pointer.
            bool ok = false;
            try
            {
                this.Reference = null;
                ok = true;
            }
            finally
            {
                // ok is set only after the assignment succeeds, so Dispose(true) runs only if the
                // try block throws before that point.
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        // constructor
        public unsafe CI3DCoordinateSystemCylindrical(System.IntPtr Arg)
        {
            bool ok = false;
            try
            {
                // No copy is made, so the native coordinate system must stay valid while this
                // wrapper uses it.
                this.Reference = (CalteVik.I3DCoordinateSystemCylindrical*)Arg.ToPointer();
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
        public unsafe CI3DCoordinateSystemCylindrical(CalteVik.I3DCoordinateSystemCylindrical* Arg)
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
        /// Replaces the pointer only. Nothing is called on the previous pointer.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DCoordinateSystemCylindrical* Arg)
        {
            // The cast is to Arg's own type and changes nothing. Every later forwarding call reads
            // the new pointer, so the wrapped object can be swapped at any time.
            this.Reference = (CalteVik.I3DCoordinateSystemCylindrical*)Arg;
        }
        /// <summary>
        /// Each call builds a new empty list, so a caller that changes the list does not affect
        /// later calls.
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
        /// Set takes one double and Get takes none. Suffixes run in declaration order, so this pair
        /// is numbered 2 and 3 here, while in the spherical wrapper it is 4 and 5 after the
        /// ThetaAsLatitude pair.
        /// </summary>
        private System.Collections.Generic.List<string> SetRadiusAtCenter2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            return ret;
        }
        private System.Collections.Generic.List<string> GetRadiusAtCenter3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }

        /// <summary>
        /// The native smart pointer comes back already converted to the managed wrapper type. The
        /// cast throws InvalidCastException if CallNative returns an object of another type.
        /// </summary>
        public virtual unsafe CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem sp3DCoordinateSystem()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "sp3DCoordinateSystem", sp3DCoordinateSystem0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystem,CalteVik::I3DCoordinateSystem>", __Args);
            return (CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem)__RetVal;
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe void SetRadiusAtCenter(double dRadiusAtCenter)
        {
            // The double is boxed here and matched by position to the single "double" entry of
            // SetRadiusAtCenter2_Signature.
            object[] __Args = new object[] { dRadiusAtCenter };
            CallNative(Reference, "SetRadiusAtCenter", SetRadiusAtCenter2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe double GetRadiusAtCenter()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRadiusAtCenter", GetRadiusAtCenter3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            // Unboxing a null result would throw NullReferenceException, so the call must return a
            // boxed double.
            return (double)__RetVal;
        }
    }
}
