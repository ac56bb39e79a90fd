/*
 * Wraps a native CPtr by storing what CopyObject returns for the given address with a size of 40,
 * unlike the adapters, which store the incoming pointer directly.
 */
using System;
using CalteVik;

namespace DordeNia
{
    public partial class CPtr : CWrapperHelper
    {
        unsafe public CalteVik.CPtr* Reference;

        public unsafe CPtr(IntPtr Arg)
        {
            bool success = false;
            try
            {
                Reference = (CalteVik.CPtr*)CopyObject(Arg.ToPointer(), 40);
                success = true;
            }
            finally
            {
                if (!success)
                    base.Dispose(true);
            }
        }
    }
}
