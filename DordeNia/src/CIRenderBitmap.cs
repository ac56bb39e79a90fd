/*
 * Wraps a native IRenderBitmap pointer and forwards bitmap size and bit-depth requests to it
 * through the inherited CallNative helper. Each forwarding method builds an object array of its
 * arguments. It passes that array with Reference, the method name, a native parameter type list
 * from its _Signature helper, its reflection info, and the return type as a .NET type and a native
 * name. GetBitmapSize reads both outputs back from that array after the call.
 */
using System;
using System.Collections.Generic;
using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// The WinForms adapter for the render bitmap interface.
    /// </summary>
    public partial class CIRenderBitmap : CWrapperHelper, IRenderBitmap
    {
        /// <summary>
        /// Shared by all three forwarding methods; null after the parameterless constructor until
        /// SetIFReference assigns it.
        /// </summary>
        unsafe public CalteVik.IRenderBitmap* Reference;

        public unsafe CIRenderBitmap()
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
        public unsafe CIRenderBitmap(IntPtr Arg)
        {
            bool success = false;
            try
            {
                // Reinterprets the address without copying the object behind it.
                Reference = (CalteVik.IRenderBitmap*)Arg.ToPointer();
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
        public unsafe CIRenderBitmap(CalteVik.IRenderBitmap* Arg)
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
        unsafe public void SetIFReference(CalteVik.IRenderBitmap* Arg)
        {
            this.Reference = Arg;
        }

        List<String> SetBitmapSize0_Signature()
        {
            List<String> parameters = new List<String>();
            parameters.Add("int");
            parameters.Add("int");
            return parameters;
        }

        /// <summary>
        /// Lists two plain int entries even though GetBitmapSize takes both arguments by ref; its
        /// outputs are read back from the argument array afterwards.
        /// </summary>
        List<String> GetBitmapSize1_Signature()
        {
            List<String> parameters = new List<String>();
            parameters.Add("int");
            parameters.Add("int");
            return parameters;
        }

        List<String> GetBitmapBitDepth2_Signature()
        {
            List<String> parameters = new List<String>();
            return parameters;
        }

        public virtual unsafe void SetBitmapSize(int iWidth, int iHeight)
        {
            object[] __Args = new object[] { iWidth, iHeight };
            CallNative(Reference, "SetBitmapSize", SetBitmapSize0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetBitmapSize(ref int iWidth, ref int iHeight)
        {
            // The current width and height go in first; if the array still holds them after the
            // call, the caller's values come back unchanged.
            object[] __Args = new object[] { iWidth, iHeight };
            CallNative(Reference, "GetBitmapSize", GetBitmapSize1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            iWidth = (int)__Args[0]; iHeight = (int)__Args[1];
        }

        public virtual unsafe int GetBitmapBitDepth()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetBitmapBitDepth", GetBitmapBitDepth2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            // Unboxing needs a boxed int, as typeof(int) announces; anything else, or null,
            // throws.
            return (int)__RetVal;
        }
    }
}
