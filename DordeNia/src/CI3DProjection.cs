/*
 * Wraps a raw pointer to a native 3D projection object and forwards each query to it through the
 * inherited CallNative dispatcher. Every public method packs its arguments into an object array
 * and passes CallNative the stored pointer, the native method name, a list of native parameter
 * type strings from its matching private signature method, its own reflection MethodInfo, and the
 * managed and native return types. It then casts the returned object. For ref parameters the array
 * slot is read back after the call, so whatever CallNative left there reaches the caller. The
 * pointer field is the only state, and every query passes whatever it holds at that moment.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    public class CI3DProjection : CWrapperHelper, I3DProjection
    {

        /// <summary>
        /// Set by the constructors or SetIFReference and passed unchanged as the target of every
        /// CallNative call below.
        /// </summary>
        public unsafe CalteVik.I3DProjection* Reference;

        public unsafe CI3DProjection():
            base()
        {
            // The flag becomes true only after the assignment succeeds, so if the try block
            // throws, the finally block disposes the base part before the exception propagates.
            bool noexcept = false;
            try
            {
                // Starts with a null pointer; the wrapper targets no object until SetIFReference
                // supplies one.
                Reference = (CalteVik.I3DProjection*)0;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CI3DProjection(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // IntPtr.Zero yields a null pointer, the same state the parameterless constructor
                // produces.
                Reference = (CalteVik.I3DProjection*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CI3DProjection(CalteVik.I3DProjection* Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // Stores the typed pointer directly, with no conversion, unlike the IntPtr
                // overload.
                Reference = Arg;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// Only replaces the target pointer; nothing else in the wrapper changes, so every later
        /// call goes to the new object.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DProjection* Arg)
        {
            Reference = Arg;
        }
        /// <summary>
        /// Each signature list names the native parameter types in order, one entry per element of
        /// the argument array its method passes; this one is empty because BaseObject passes none.
        /// </summary>
        private List<String> BaseObject0_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> GetProjectionMatrix1_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("std::vector<float,std::allocator<float> >");
            return Ret;
        }

        /// <summary>
        /// Two entries, matching the two slots of GetProjectionMatrixBillboard: the mode at slot 0
        /// and the float vector at slot 1.
        /// </summary>
        private List<String> GetProjectionMatrixBillboard2_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::I3DProjection::BillboardMode");
            Ret.Add("std::vector<float,std::allocator<float> >");
            return Ret;
        }

        private List<String> GetBillboardFixpointOffset3_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::I3DProjection::BillboardMode");
            Ret.Add("CalteVik::C3DPoint<float>");
            Ret.Add("CalteVik::C3DPoint<float>");
            return Ret;
        }

        private List<String> GetCameraDirectionVector4_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::C3DPoint<float>");
            return Ret;
        }

        private List<String> GetCameraDirectionNormalized5_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::C3DPoint<float>");
            return Ret;
        }

        private List<String> GetProjectionViewport6_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::CRect<int>");
            return Ret;
        }

        /// <summary>
        /// Empty, as are the lists for the change counter, because those getters pass an empty
        /// argument array.
        /// </summary>
        private List<String> GetPixelResolutionWorld7_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> Get3DProjectionChangeCounter8_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> GetZDepthFromWorld9_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::C3DPoint<float>");
            return Ret;
        }

        private List<String> GetPixelPositionFromWorld10_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::C3DPoint<float>");
            Ret.Add("CalteVik::CPoint<float>");
            return Ret;
        }

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // The native return type is a smart pointer, and the cast assumes CallNative returns
            // an instance of the managed type it was given.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe bool GetProjectionMatrix(ref List<float> ProjectionMatrix)
        {
            object[] __Args = new object[] { ProjectionMatrix };
            object __RetVal = CallNative(Reference, "GetProjectionMatrix", GetProjectionMatrix1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Without this read-back the caller's list variable would keep its old reference even
            // if CallNative replaced slot 0.
            ProjectionMatrix = (List<float>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetProjectionMatrixBillboard(BillboardMode eBillboardMode, ref List<float> ProjectionMatrix)
        {
            object[] __Args = new object[] { eBillboardMode, ProjectionMatrix };
            object __RetVal = CallNative(Reference, "GetProjectionMatrixBillboard", GetProjectionMatrixBillboard2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Reads slot 1 because the by-value mode occupies slot 0 and is never copied back.
            ProjectionMatrix = (List<float>)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetBillboardFixpointOffset(BillboardMode eBillboardMode, ref C3DPoint_float worldFixpoint, ref C3DPoint_float worldFixpointOffset)
        {
            object[] __Args = new object[] { eBillboardMode, worldFixpoint, worldFixpointOffset };
            object __RetVal = CallNative(Reference, "GetBillboardFixpointOffset", GetBillboardFixpointOffset3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Both points are ref, so slots 1 and 2 are copied back; slot 0, the mode, is not.
            worldFixpoint = (C3DPoint_float)__Args[1]; worldFixpointOffset = (C3DPoint_float)__Args[2];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetCameraDirectionVector(ref C3DPoint_float CameraDirection)
        {
            object[] __Args = new object[] { CameraDirection };
            object __RetVal = CallNative(Reference, "GetCameraDirectionVector", GetCameraDirectionVector4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Slot 0 is copied back into CameraDirection, so the caller sees the value CallNative
            // left there.
            CameraDirection = (C3DPoint_float)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetCameraDirectionNormalized(ref C3DPoint_float CameraDirection)
        {
            object[] __Args = new object[] { CameraDirection };
            object __RetVal = CallNative(Reference, "GetCameraDirectionNormalized", GetCameraDirectionNormalized5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            CameraDirection = (C3DPoint_float)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetProjectionViewport(ref CRect_int Viewport)
        {
            object[] __Args = new object[] { Viewport };
            object __RetVal = CallNative(Reference, "GetProjectionViewport", GetProjectionViewport6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The rectangle comes back through slot 0, just as the points do in the camera
            // direction methods.
            Viewport = (CRect_int)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe float GetPixelResolutionWorld()
        {
            object[] __Args = new object[] { };
            // Unboxing needs an exact type match, so CallNative must return a boxed float here; a
            // boxed double would throw InvalidCastException.
            object __RetVal = CallNative(Reference, "GetPixelResolutionWorld", GetPixelResolutionWorld7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
            return (float)__RetVal;
        }

        public virtual unsafe uint Get3DProjectionChangeCounter()
        {
            object[] __Args = new object[] { };
            // The native "unsigned int" is paired with uint, and the unbox cast succeeds only for
            // a boxed uint, not for an int holding the same number.
            object __RetVal = CallNative(Reference, "Get3DProjectionChangeCounter", Get3DProjectionChangeCounter8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe float GetZDepthFromWorld(ref C3DPoint_float worldRefPoint)
        {
            object[] __Args = new object[] { worldRefPoint };
            object __RetVal = CallNative(Reference, "GetZDepthFromWorld", GetZDepthFromWorld9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(float), "float", __Args);
            // worldRefPoint is passed by ref, so slot 0 is read back even though the result
            // travels through the float return value.
            worldRefPoint = (C3DPoint_float)__Args[0];
            return (float)__RetVal;
        }

        public virtual unsafe bool GetPixelPositionFromWorld(C3DPoint_float world, ref CPoint_float pos)
        {
            object[] __Args = new object[] { world, pos };
            object __RetVal = CallNative(Reference, "GetPixelPositionFromWorld", GetPixelPositionFromWorld10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // world sits at slot 0 and is passed by value, so it is never read back; only pos at
            // slot 1 is copied out.
            pos = (CPoint_float)__Args[1];
            return (bool)__RetVal;
        }
    } // end of class CI3DProjection

} // end of namespace DordeNia
