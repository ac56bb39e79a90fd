using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native layout cell; the pointer is copied in, never created here.
    /// </summary>
    public class CILayoutCell : CWrapperHelper, ILayoutCell
    {

        public unsafe CalteVik.ILayoutCell* Reference;

        public unsafe CILayoutCell():
            base()
        {
            // Disposes the base only when the assignment below did not complete.
            bool noexcept = false;
            try
            {
                // Null means no native cell is attached yet.
                Reference = (CalteVik.ILayoutCell*)0;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CILayoutCell(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // No validation of the incoming address is done.
                Reference = (CalteVik.ILayoutCell*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CILayoutCell(CalteVik.ILayoutCell* Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                Reference = Arg;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// Overwrites the pointer; any earlier one is simply dropped.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.ILayoutCell* Arg)
        {
            Reference = Arg;
        }
        private List<String> BaseObject0_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetGeometry1_Signature()
        {
            List<String> Ret = new List<String>();
            // Geometry is passed as four ints; their order must match the native declaration.
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            return Ret;
        }

        private List<String> GetGeometry2_Signature()
        {
            List<String> Ret = new List<String>();
            // Same four-int shape as SetGeometry.
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            return Ret;
        }

        private List<String> GetResultingGeometry3_Signature()
        {
            List<String> Ret = new List<String>();
            // Resulting geometry also uses four ints, kept separate from the requested geometry.
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            Ret.Add("int");
            return Ret;
        }

        private List<String> GetContentSize4_Signature()
        {
            List<String> Ret = new List<String>();
            // Content size is two ints.
            Ret.Add("int");
            Ret.Add("int");
            return Ret;
        }

    } // end of class CILayoutCell

} // end of namespace DordeNia
