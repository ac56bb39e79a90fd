/*
 * Holds a 56-byte native value whose assignment goes through Module1.AssignQuantity by pointer.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CalteVik
{
    [StructLayout(LayoutKind.Sequential, Size = 56), UnsafeValueType(), NativeCppClass()]
    public struct CQuantity
    {
        /// <summary>
        /// Names only the first 8 bytes; the Size setting pads the layout out to 56.
        /// </summary>
        private long m_Storage;

        [SpecialName]
        public static unsafe void op_Assign(CQuantity* self, CQuantity* source)
        {
            Module1.AssignQuantity(self, source);
        }
    }
}
