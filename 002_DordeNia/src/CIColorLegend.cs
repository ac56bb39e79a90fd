namespace DordeNia
{
    using System.Collections.Generic;
    
    /// <summary>
    /// Wraps a raw pointer to a native CalteVik::IColorLegend. Reference is never freed here, so the
    /// native object's lifetime must be managed by whoever supplied the pointer.
    /// </summary>
    public class CIColorLegend : CWrapperHelper, IColorLegend
    {
        /// <summary>
        /// Public and writable. Every constructor and SetIFReference overwrite it without releasing
        /// the previous value, so a replaced pointer is simply dropped.
        /// </summary>
        public unsafe CalteVik.IColorLegend* Reference;
        public unsafe CIColorLegend()
        {
            try
            {
                this.Reference = null;
            }
            catch
            {
                // If construction throws, the base is disposed before the exception is rethrown,
                // so the caller never receives a half-built wrapper.
                base.Dispose(true);
                throw;
            }
        }
        /// <summary>
        /// Takes the native legend as an IntPtr so that callers without unsafe code can create the
        /// wrapper.
        /// </summary>
        public unsafe CIColorLegend(System.IntPtr Arg)
        {
            try
            {
                // IntPtr.ToPointer does no validation. Any address, including IntPtr.Zero, becomes
                // the stored pointer, and a bad value only fails later when it is dereferenced.
                this.Reference = ((CalteVik.IColorLegend*)(Arg.ToPointer()));
            }
            catch
            {
                base.Dispose(true);
                throw;
            }
        }
        public unsafe CIColorLegend(CalteVik.IColorLegend* Arg)
        {
            try
            {
                this.Reference = Arg;
            }
            catch
            {
                base.Dispose(true);
                throw;
            }
        }
        /// <summary>
        /// Rebinds this wrapper to another native legend after construction. A null argument leaves
        /// the wrapper with no native object behind it.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IColorLegend* Arg)
        {
            this.Reference = Arg;
        }
        /// <summary>
        /// Each *_Signature method returns a fresh list of native parameter type names, in
        /// declaration order, for the member it names. An empty list means the member takes no
        /// parameters. The numeric suffix keeps the names unique and gives a running index over the
        /// native interface members.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// No parameters are recorded for this entry, so its list is always empty.
        /// </summary>
        private List<string> ContextGroup1_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> DisplayObject2_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> LayoutableObject3_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Setters that take "char*" pass a narrow C string. The unit label setter at index 50
        /// takes a wide std::wstring instead, so the two must be marshalled differently.
        /// </summary>
        private List<string> SetColorPalette4_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetColorPalette5_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetBarOrientation6_Signature()
        {
            List<string> Args = new List<string>();
            // The enum type is spelled with its full C++ scope, nested in IColorLegend. The name
            // must match the native declaration exactly.
            Args.Add("CalteVik::IColorLegend::LegendBarOrientation");
            return Args;
        }
        private List<string> GetBarOrientation7_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetBarMinimumHeight8_Signature()
        {
            List<string> Args = new List<string>();
            // CQuantity is passed by value as one native type name. Its unit or layout is not
            // described here.
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> GetBarMinimumHeight9_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetBorderLineStyle10_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetBorderLineStyle11_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetGridLineStyle12_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetGridLineStyle13_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetGridMode14_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendBarGridMode");
            return Args;
        }
        private List<string> GetGridMode15_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetGridDivisionCount16_Signature()
        {
            List<string> Args = new List<string>();
            // Native unsigned int is 32 bits. A managed caller must not pass a negative value.
            Args.Add("unsigned int");
            return Args;
        }
        private List<string> GetGridDivisionCount17_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetMinimumGridDivisionSpan18_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("double");
            return Args;
        }
        private List<string> GetMinimumGridDivisionSpan19_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetPreferredGridLineDistance20_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> GetPreferredGridLineDistance21_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetMinimumGridLineDistance22_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> GetMinimumGridLineDistance23_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetHideGridLinesWithoutLabel24_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetHideGridLinesWithoutLabel25_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetLabelPosition26_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendLabelPosition");
            return Args;
        }
        private List<string> GetLabelPosition27_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetLabelFormatter28_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetLabelFormatter29_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetLabelFont30_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetLabelFont31_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetLabelStyle32_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetLabelStyle33_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetLabelOrientation34_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendLabelOrientation");
            return Args;
        }
        private List<string> GetLabelOrientation35_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Takes four CQuantity values. The order of the four entries must follow the native
        /// parameter order.
        /// </summary>
        private List<string> SetLabelExtendedBackground36_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        /// <summary>
        /// Unlike the other getters, this one lists four CQuantity parameters. The values are most
        /// likely returned through out-parameters rather than a return value, so a caller has to
        /// supply four slots.
        /// </summary>
        private List<string> GetLabelExtendedBackground37_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> SetLabelsVisible38_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetLabelsVisible39_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetBoundaryLabelsVisible40_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetBoundaryLabelsVisible41_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetTickLinesVisible42_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetTickLinesVisible43_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetTickLineStyle44_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("char*");
            return Args;
        }
        private List<string> GetTickLineStyle45_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetTickLineLength46_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::CQuantity");
            return Args;
        }
        private List<string> GetTickLineLength47_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetHideTickLinesWithoutLabels48_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetHideTickLinesWithoutLabels49_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetUnitLabelText50_Signature()
        {
            List<string> Args = new List<string>();
            // This is the fully expanded std::wstring type name, written as the native compiler
            // spells it, including the space before the closing '>'. Any matching against this
            // string must use it exactly.
            Args.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return Args;
        }
        private List<string> GetUnitLabelText51_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetUnitLabelVisible52_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("bool");
            return Args;
        }
        private List<string> GetUnitLabelVisible53_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetUnitLabelAlignment54_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendUnitLabelAlignment");
            return Args;
        }
        private List<string> GetUnitLabelAlignment55_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        private List<string> SetUnitLabelPosition56_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendUnitLabelPosition");
            return Args;
        }
        private List<string> GetUnitLabelPosition57_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
        /// <summary>
        /// Reuses LegendLabelOrientation, the same enum as SetLabelOrientation34, so unit labels
        /// and tick labels share one set of orientation values.
        /// </summary>
        private List<string> SetUnitLabelOrientation58_Signature()
        {
            List<string> Args = new List<string>();
            Args.Add("CalteVik::IColorLegend::LegendLabelOrientation");
            return Args;
        }
        private List<string> GetUnitLabelOrientation59_Signature()
        {
            List<string> Args = new List<string>();
            return Args;
        }
    }
}
