using CalteVik;
using DordeNia;
using System;
using System.Collections.Generic;


namespace DordeNia
{
    /// <summary>
    /// Class IFacChartSmith
    /// </summary>
    public class CIFacChartSmith : CWrapperHelper, IFacChartSmith
    {
        /// <summary>
        /// Holds only the native address. Nothing in this class allocates, copies or frees the
        /// object it points to.
        /// </summary>
        public unsafe CalteVik.IFacChartSmith *Reference;

        /// <summary>
        /// Constructor of IFacChartSmith object.
        /// </summary>
        public unsafe CIFacChartSmith()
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
        /// Constructor of IFacChartSmith object, which encapsulates (id)Arg parameter.
        /// </summary>
        /// <param name="Arg">Pointer to IFacChartSmith, which is encapsulated by the class.</param>
        public unsafe CIFacChartSmith(IntPtr Arg)
        {
            bool localSuccess = false;
            try
            {
                // ToPointer reinterprets the address with no type check. IntPtr.Zero gives a null
                // Reference, as the default constructor does.
                this.Reference = (CalteVik.IFacChartSmith*)Arg.ToPointer();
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
        /// Constructor of IFacChartSmith object, which encapsulates (ctype)Arg parameter.
        /// </summary>
        /// <param name="Arg">IFacChartSmith object, which is encapsulated by the class.</param>
        public unsafe CIFacChartSmith(CalteVik.IFacChartSmith* Arg)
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
        /// <param name="Arg">New pointer to IFacChartSmith</param>
        /// </summary>
       public unsafe void SetIFReference(CalteVik.IFacChartSmith* Arg)
        {
            // Overwrites the stored pointer without checking for null and without touching the
            // previous object.
            this.Reference = Arg;
        }

        /// <summary>
        /// Each *_Signature method lists, in order, the native parameter types of one wrapped call.
        /// An empty list means no parameters. The trailing number keeps same-named overloads apart,
        /// such as SetScaleRangeManually13 and 14.
        /// </summary>
        private List<String> BaseObject0_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// Both cell coordinates are native unsigned int. A negative value cannot be represented,
        /// and the range is 0 to 4294967295.
        /// </summary>
        private List<String> SetCellPos1_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("unsigned int");
            signature.Add("unsigned int");
            return signature;
        }

        private List<String> GetCellPos2_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("unsigned int");
            signature.Add("unsigned int");
            return signature;
        }

        /// <summary>
        /// Uses the same pair of unsigned ints as the cell position, and its getter mirrors it.
        /// </summary>
        private List<String> SetCellAdjustmentGroup3_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("unsigned int");
            signature.Add("unsigned int");
            return signature;
        }

        private List<String> GetCellAdjustmentGroup4_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("unsigned int");
            signature.Add("unsigned int");
            return signature;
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

        /// <summary>
        /// Four CQuantity values in fixed order. The getter lists the same four, so the setter and
        /// getter must agree on the order.
        /// </summary>
        private List<String> SetIndents7_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            return signature;
        }

        private List<String> GetIndents8_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            signature.Add("CalteVik::CQuantity");
            return signature;
        }

        private List<String> SetRealAxisLabels9_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("bool");
            return signature;
        }

        private List<String> GetRealAxisLabels10_Signature()
        {
            return new List<String>();
        }

        private List<String> SetImaginaryAxisLabels11_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("bool");
            return signature;
        }

        private List<String> GetImaginaryAxisLabels12_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// This overload ends with a FacScaleType. Overload 14 has the same parameters without it,
        /// so both entries are kept.
        /// </summary>
        private List<String> SetScaleRangeManually13_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            signature.Add("double");
            signature.Add("double");
            signature.Add("CalteVik::IFacadeTypes::FacScaleType");
            return signature;
        }

        private List<String> SetScaleRangeManually14_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        /// <summary>
        /// Overloads 15 and 16 differ only in the trailing FacScaleType, just as the manual
        /// overloads 13 and 14 do.
        /// </summary>
        private List<String> SetScaleRangeAutomatically15_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            signature.Add("CalteVik::IFacadeTypes::FacScaleType");
            return signature;
        }

        private List<String> SetScaleRangeAutomatically16_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        /// <summary>
        /// Takes an orientation, so each orientation is queried separately.
        /// </summary>
        private List<String> IsScaleRangeSetAutomatically17_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        /// <summary>
        /// Five parameters: the orientation, the two doubles and the FacScaleType of
        /// SetScaleRangeManually13, plus a trailing bool that neither setter has.
        /// </summary>
        private List<String> GetScaleRange18_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            signature.Add("double");
            signature.Add("double");
            signature.Add("CalteVik::IFacadeTypes::FacScaleType");
            signature.Add("bool");
            return signature;
        }

        /// <summary>
        /// Four doubles in order, and the getter lists the same four.
        /// </summary>
        private List<String> SetAutoscaleRegion19_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        private List<String> GetAutoscaleRegion20_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        /// <summary>
        /// Two doubles, matching the getter below.
        /// </summary>
        private List<String> SetAutoscaleMinRange21_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        private List<String> GetAutoscaleMinRange22_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        private List<String> TriggerAutoscale23_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// Chart and axis titles are passed as wide-character std::wstring.
        /// </summary>
        private List<String> SetChartTitle24_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return signature;
        }

        private List<String> GetChartTitle25_Signature()
        {
            return new List<String>();
        }

        private List<String> SetRealAxisTitle26_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return signature;
        }

        private List<String> GetRealAxisTitle27_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// The zoom group is a signed int, unlike the unsigned cell values, so negative values can
        /// be represented.
        /// </summary>
        private List<String> SetZoomGroup28_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("int");
            return signature;
        }

        private List<String> GetZoomGroup29_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// This GetSP call and the three after it take no parameters.
        /// </summary>
        private List<String> GetSPDiagramLayoutCell30_Signature()
        {
            return new List<String>();
        }

        private List<String> GetSPDiagramBackground31_Signature()
        {
            return new List<String>();
        }

        private List<String> GetSPDiagramArea32_Signature()
        {
            return new List<String>();
        }

        private List<String> GetSPCoordinateSystem33_Signature()
        {
            return new List<String>();
        }

        /// <summary>
        /// GetSPScale, GetSPGrid and GetSPAxisLabel each take an orientation, so each result is
        /// requested per orientation.
        /// </summary>
        private List<String> GetSPScale34_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        private List<String> GetSPGrid35_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        private List<String> GetSPAxisLabel36_Signature()
        {
            List<String> signature = new List<String>();
            signature.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
            return signature;
        }

        private List<String> GetSPTitleRectangle37_Signature()
        {
            return new List<String>();
        }
    }
}
