using System;
using System.Collections.Generic;
using System.Windows;

namespace DordeNia
{
    /// <summary>
    /// Managed facade over a native 3D cartesian chart interface; it holds only a raw pointer, so
    /// the native object's lifetime is governed elsewhere.
    /// </summary>
    public class CIFac3DChartCartesian : CWrapperHelper, IFac3DChartCartesian
    {
        /// <summary>
        /// Raw native pointer; may be null after the parameterless constructor, so callers must set
        /// it before any native call goes through it.
        /// </summary>
        public unsafe CalteVik.IFac3DChartCartesian* Reference;

        //Konstruktoren
        public unsafe CIFac3DChartCartesian()
        {
            // The flag is set only as the last step in try, so the finally block disposes the
            // half-built object only when the assignment threw.
            bool b_reset = false;
            try
            {
                Reference = null;
                b_reset = true;
            }
            finally
            {
                // Base disposal runs only on a failed construction; a normal construction never
                // disposes here.
                if (!b_reset)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Takes a native address as IntPtr; the pointer is stored without a check, so IntPtr.Zero
        /// gives a null Reference.
        /// </summary>
        public unsafe CIFac3DChartCartesian(IntPtr Arg)
        {
            bool b_reset = false;
            try
            {
                // The IntPtr is reinterpreted as the native interface type; a pointer to any other
                // type is not detected.
                Reference = (CalteVik.IFac3DChartCartesian*)Arg.ToPointer();
                b_reset = true;
            }
            finally
            {
                if (!b_reset)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Stores the given native pointer as is; null is accepted.
        /// </summary>
        public unsafe CIFac3DChartCartesian(CalteVik.IFac3DChartCartesian* Arg)
        {
            bool b_reset = false;
            try
            {
                Reference = Arg;
                b_reset = true;
            }
            finally
            {
                if (!b_reset)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// Swaps the native pointer after construction without releasing or checking the old one.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IFac3DChartCartesian* Arg)
        {
            Reference = Arg;
        }

        //Funktionen
        private List<string> BaseObject0_Signature()
        {
            return new List<string> { };
        }

        /// <summary>
        /// Each *_Signature method lists the native parameter type names of one facade call, in
        /// parameter order; an empty list means the call takes no parameters.
        /// </summary>
        private List<string> SetCellPos1_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("unsigned int");
            lSigna1.Add("unsigned int");
            return lSigna1;
        }

        private List<string> GetCellPos2_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("unsigned int");
            lSigna1.Add("unsigned int");
            return lSigna1;
        }

        private List<string> SetVisible3_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("bool");
            return lSigna1;
        }

        private List<string> GetVisible4_Signature()
        {
            return new List<string> { };
        }

        /// <summary>
        /// Four quantities per call; the order of the entries must match the native parameter
        /// order.
        /// </summary>
        private List<string> SetIndents5_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            return lSigna1;
        }

        private List<string> GetIndents6_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            lSigna1.Add("CalteVik::CQuantity");
            return lSigna1;
        }

        private List<string> SetCameraDirection7_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> GetCameraDirection8_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        /// <summary>
        /// Overload taking orientation, two doubles and a scale type; SetScaleRangeManually10 is
        /// the same without the scale type.
        /// </summary>
        private List<string> SetScaleRangeManually9_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleType");
            return lSigna1;
        }

        private List<string> SetScaleRangeManually10_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> SetScaleRangeAutomatically11_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleType");
            return lSigna1;
        }

        private List<string> SetScaleRangeAutomatically12_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> IsScaleRangeSetAutomatically13_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        /// <summary>
        /// Getter that also reports a bool after the range values; the list has five entries.
        /// </summary>
        private List<string> GetScaleRange14_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleType");
            lSigna1.Add("bool");
            return lSigna1;
        }

        /// <summary>
        /// Orientation followed by seven doubles; a change to the native parameter count must be
        /// reflected here and in the matching getter.
        /// </summary>
        private List<string> SetAutoscaleRegion15_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> GetAutoscaleRegion16_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> SetAutoscaleMinRange17_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> GetAutoscaleMinRange18_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            lSigna1.Add("double");
            lSigna1.Add("double");
            return lSigna1;
        }

        private List<string> TriggerAutoscale19_Signature()
        {
            return new List<string> { };
        }

        /// <summary>
        /// Three grid division modes, one per axis slot of the native call.
        /// </summary>
        private List<string> SetGridDivisionMode20_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            return lSigna1;
        }

        private List<string> GetGridDivisionMode21_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            lSigna1.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
            return lSigna1;
        }

        private List<string> SetChartTitle22_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            // Fully spelled native wide string type name; it must match the native type name
            // exactly, as the typedef name is not used here.
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> GetChartTitle23_Signature()
        {
            return new List<string> { };
        }

        private List<string> SetAxisTitle24_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> GetAxisTitle25_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> SetLabelUnitString26_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> GetLabelUnitString27_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            lSigna1.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return lSigna1;
        }

        private List<string> SetLabelPrefixNotation28_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            return lSigna1;
        }

        private List<string> GetLabelPrefixNotation29_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            lSigna1.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
            return lSigna1;
        }

        private List<string> GetSPDiagramLayoutCell30_Signature()
        {
            return new List<string> { };
        }

        private List<string> GetSPDiagramBackground31_Signature()
        {
            return new List<string> { };
        }

        private List<string> GetSP3DDiagramArea32_Signature()
        {
            return new List<string> { };
        }

        private List<string> GetSP3DCoordinateSystem33_Signature()
        {
            return new List<string> { };
        }

        /// <summary>
        /// Accessors returning sub-objects for one axis take only the 3D scale orientation.
        /// </summary>
        private List<string> GetSPScale34_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> GetSP3DGrid35_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> GetSPAxisLabel36_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> GetSPLabelFormatter37_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::IFacadeTypes::FacScaleOrientation3D");
            return lSigna1;
        }

        private List<string> GetSPTitleRectangle38_Signature()
        {
            return new List<string> { };
        }
    }

    /// <summary>
    /// Wraps a native smart pointer type; its signature lists describe constructors, Create, Find
    /// and the dereference operator.
    /// </summary>
    public class CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier : CIChartDisplaySupplier
    {

        /// <summary>
        /// Pointer to the native smart pointer object, kept separately from the base class state.
        /// </summary>
        public unsafe CalteVik.ef* Reference;

        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier0_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("char*");
            lSigna1.Add("CalteVik::CChartDisplay*");
            return lSigna1;
        }

        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier1_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("char*");
            lSigna1.Add("char*");
            lSigna1.Add("CalteVik::CChartDisplay*");
            return lSigna1;
        }

        /// <summary>
        /// Overload that takes a pointer to a native CPtr; the next overload copies from another
        /// smart pointer of the same type.
        /// </summary>
        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier2_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::CPtr*");
            return lSigna1;
        }

        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier3_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("CalteVik::CSmartPtr<CalteVik::CChartDisplaySupplier,CalteVik::IChartDisplaySupplier>");
            return lSigna1;
        }

        private List<string> CSmartPtr_CChartDisplaySupplier_IChartDisplaySupplier4_Signature()
        {
            return new List<string> { };
        }

        private List<string> Create5_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("char*");
            lSigna1.Add("char*");
            lSigna1.Add("CalteVik::CChartDisplay*");
            return lSigna1;
        }

        private List<string> Find6_Signature()
        {
            List<string> lSigna1 = new List<string> { };
            lSigna1.Add("char*");
            lSigna1.Add("CalteVik::CChartDisplay*");
            return lSigna1;
        }

        private List<string> operator__ref7_Signature()
        {
            return new List<string> { };
        }
    }
}
