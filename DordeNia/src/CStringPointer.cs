/*
 * Wraps a native CalteVik::CStringPointer in a managed object derived from CWrapperHelper. The
 * constructor takes the address of a native instance, hands it to CopyObject with a size of 16,
 * and keeps the returned pointer in Reference. The private signature methods each describe one
 * native overload as an ordered list of native parameter type names. This matches the smart
 * pointer wrapper, where such a list goes to CallNative together with the native function name.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
#pragma warning disable 1692, 1591

namespace DordeNia
{
    public class CStringPointer : CWrapperHelper
    {
        /// <summary>
        /// Holds the pointer that CopyObject returned, not the Arg address given to the
        /// constructor.
        /// </summary>
        public unsafe CalteVik.CStringPointer* Reference;

        public unsafe CStringPointer(IntPtr Arg)
        {
            // Set to true only after CopyObject has returned, so the finally block can tell a
            // completed copy from a thrown exception.
            bool Return = false;
            try
            {

                // Arg must point at a native instance; Arg and the fixed size 16 are passed
                // straight to CopyObject.
                Reference = (CalteVik.CStringPointer*)CopyObject(Arg.ToPointer(), 16);
                Return = true;
            }
            finally
            {
                // Runs only when CopyObject threw, so base.Dispose(true) is called before the
                // exception leaves the constructor.
                if (!(Return))
                {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Each signature method builds a new list on every call, and the order of the entries is
        /// the order of the native parameters.
        /// </summary>
        private List<string> CStringPointer0_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CStringPointer");
            return lSignature;
        }
        private List<string> CStringPointer1_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("int");
            return lSignature;
        }
        /// <summary>
        /// An empty list stands for a native overload that takes no parameters.
        /// </summary>
        private List<string> CStringPointer2_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> Set3_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            lSignature.Add("int");
            return lSignature;
        }
        private List<string> clear4_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> PatchToC_Str5_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> UnPatch6_Signature()
        {
            List<string> lSignature = new List<string>();

            return lSignature;
        }
        private List<string> operator__equal__equal7_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            return lSignature;
        }
        /// <summary>
        /// The == overloads differ only in this single entry: char*, std::string, or another
        /// CStringPointer; the != overloads below follow the same pattern.
        /// </summary>
        private List<string> operator__equal__equal8_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            return lSignature;
        }
        private List<string> operator__equal__equal9_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CStringPointer");
            return lSignature;
        }
        private List<string> operator__not__equal10_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("char*");
            return lSignature;
        }
        private List<string> operator__not__equal11_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            return lSignature;
        }
        private List<string> operator__not__equal12_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("CalteVik::CStringPointer");
            return lSignature;
        }
        /// <summary>
        /// The only two-parameter vector signature: a vector of CStringPointer first, then a vector
        /// of const char pointers.
        /// </summary>
        private List<string> StringVectToCharVect13_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("std::vector<CalteVik::CStringPointer,std::allocator<CalteVik::CStringPointer> >");
            lSignature.Add("std::vector<char const *,std::allocator<char const *> >");
            return lSignature;
        }
        private List<string> StringVectUnPatch14_Signature()
        {
            List<string> lSignature = new List<string>();

            lSignature.Add("std::vector<CalteVik::CStringPointer,std::allocator<CalteVik::CStringPointer> >");
            return lSignature;
        }
    }
}
#pragma warning restore 1692, 1591
