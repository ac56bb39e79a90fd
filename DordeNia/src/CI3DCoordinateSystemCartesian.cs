/*
 * Wraps a native Cartesian 3D coordinate system interface pointer for managed code. Each
 * constructor and SetIFReference store the given pointer as it is, and the parameterless
 * constructor leaves it null. The two accessors pass Reference, a native method name, that
 * method's signature list and the managed and native return types to CallNative, then cast its
 * result to a smart-pointer wrapper type.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
    public partial class CI3DCoordinateSystemCartesian : CWrapperHelper, DordeNia.I3DCoordinateSystemCartesian
    {
        // the unmanaged reference pointer for this wrapper object
        public unsafe CalteVik.I3DCoordinateSystemCartesian* Reference;
        // constructor
        public unsafe CI3DCoordinateSystemCartesian()
        {
            // ok is set only after the assignment, so the finally block calls Dispose(true) only
            // when that assignment threw.
            bool ok = false;
            try
            {
                this.Reference = null;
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
        public unsafe CI3DCoordinateSystemCartesian(System.IntPtr Arg)
        {
            bool ok = false;
            try
            {
                // Stores the address itself and copies no bytes, so this wrapper reads the native
                // object at Arg directly for as long as it keeps the pointer.
                this.Reference = (CalteVik.I3DCoordinateSystemCartesian*)Arg.ToPointer();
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
        public unsafe CI3DCoordinateSystemCartesian(CalteVik.I3DCoordinateSystemCartesian* Arg)
        {
            bool ok = false;
            try
            {
                // The same as the IntPtr overload, but with an already typed pointer.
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
        /// Replaces Reference without releasing the previous pointer. The cast is to the type Arg
        /// already has.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DCoordinateSystemCartesian* Arg)
        {
            this.Reference = (CalteVik.I3DCoordinateSystemCartesian*)Arg;
        }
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

        public virtual unsafe CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem sp3DCoordinateSystem()
        {
            // Empty argument array, matching the empty list from sp3DCoordinateSystem0_Signature.
            object[] __Args = new object[] { };
            // Reference goes to CallNative as it is, including null after the parameterless
            // constructor.
            object __RetVal = CallNative(Reference, "sp3DCoordinateSystem", sp3DCoordinateSystem0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystem,CalteVik::I3DCoordinateSystem>", __Args);
            return (CSmartPtr_C3DCoordinateSystem_I3DCoordinateSystem)__RetVal;
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // Same call shape as sp3DCoordinateSystem, with the BaseObject name, signature and
            // return types.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }
    }
}
