using CalteVik;
using DordeNia;
using System;
using System.Collections.Generic;


namespace DordeNia
{
    /// <summary>
    /// Class IFacColorMap
    /// </summary>
    public class CIFacColorMap : CWrapperHelper, IFacColorMap
    {
        /// <summary>
        /// Holds only the native address. Nothing in this class allocates, copies or frees the
        /// object it points to.
        /// </summary>
        public unsafe CalteVik.IFacColorMap *Reference;

        /// <summary>
        /// Constructor of IFacColorMap object.
        /// </summary>
        public unsafe CIFacColorMap()
        {
            // localSuccess turns true only after the assignment, so base.Dispose(true) in the
            // finally block runs only if the assignment throws.
            bool localSuccess = false;
            try
            {
                // The wrapper starts with a null pointer. SetIFReference has to supply one before
                // any call reaches the native object.
                this.Reference = null;
                localSuccess = true;
            }
            finally
            {
                if (!localSuccess)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Constructor of IFacColorMap object, which encapsulates (id)Arg parameter.
        /// </summary>
        /// <param name="Arg">Pointer to IFacColorMap, which is encapsulated by the class.</param>
        public unsafe CIFacColorMap(IntPtr Arg)
        {
            bool localSuccess = false;
            try
            {
                // ToPointer reinterprets the address with no type check. IntPtr.Zero gives a null
                // Reference, as the default constructor does.
                this.Reference = (CalteVik.IFacColorMap*)Arg.ToPointer();
                localSuccess = true;
            }
            finally
            {
                if (!localSuccess)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Constructor of IFacColorMap object, which encapsulates (ctype)Arg parameter.
        /// </summary>
        /// <param name="Arg">IFacColorMap object, which is encapsulated by the class.</param>
        public unsafe CIFacColorMap(CalteVik.IFacColorMap* Arg)
        {
            bool localSuccess = false;
            try
            {
                this.Reference = Arg;
                localSuccess = true;
            }
            finally
            {
                if (!localSuccess)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Method sets internal object reference to new value.
        /// <param name="Arg">New pointer to IFacColorMap</param>
        /// </summary>
       public unsafe void SetIFReference(CalteVik.IFacColorMap* Arg)
        {
            // Overwrites the stored pointer without checking for null and without touching the
            // previous object.
            this.Reference = Arg;
        }

        /// <summary>
        /// Each *_Signature method lists, in order, the native parameter types of one wrapped call.
        /// An empty list means the call takes no parameters. The trailing number keeps every entry
        /// distinct.
        /// </summary>
        private List<String> BaseObject0_Signature()
        {
            return new List<String>();
        }

        private List<String> Data1_Signature()
        {
            return new List<String>();
        }

        private List<String> Data2Dim2_Signature()
        {
            return new List<String>();
        }

        private List<String> SetChartId3_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("char*");
            return signature;
        }

        private List<String> GetChartId4_Signature()
        {
            return new List<String>();
        }

        private List<String> SetVisible5_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("bool");
            return signature;
        }

        private List<String> GetVisible6_Signature()
        {
            return new List<String>();
        }

        private List<String> IsVisible7_Signature()
        {
            return new List<String>();
        }

        private List<String> SetLegendTitle8_Signature()
        {
            List<String> signature = new List<String>();
            // The legend title is passed as a wide-character std::wstring, not as the char* used
            // for the chart id.
            signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return signature;
        }

        private List<String> GetLegendTitle9_Signature()
        {
            return new List<String>();
        }

        private List<String> SetPhysicalValueRange10_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        /// <summary>
        /// Unlike GetVisible or GetLegendTitle, this getter lists the same two doubles as its
        /// setter.
        /// </summary>
        private List<String> GetPhysicalValueRange11_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        private List<String> GetSPColorMap12_Signature()
        {
            return new List<String>();
        }

        private List<String> GetSPColorPalette13_Signature()
        {
            return new List<String>();
        }
    }
}
