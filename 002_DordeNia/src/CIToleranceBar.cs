namespace DordeNia
{
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// Managed wrapper holding a raw pointer to a native tolerance bar, plus one method per bar
    /// operation that lists that operation's native parameter types in call order. An empty list
    /// means the operation takes no arguments.
    /// </summary>
    public unsafe class CIToleranceBar : CWrapperHelper, IToleranceBar
    {
        /// <summary>
        /// Null until a constructor or SetIFReference supplies a pointer. Calls made through a null
        /// pointer fail in native code, not with a managed exception.
        /// </summary>
        public CalteVik.IToleranceBar* Reference;

        public CIToleranceBar()
        {
            // The flag is set only after the body finishes. If the body throws, the finally block
            // disposes the base so a half-built wrapper is not left behind. The same pattern is
            // used in every constructor.
            bool flag = false;
            try
            {
                // Leaves the wrapper unbound. Call SetIFReference before anything uses Reference.
                this.Reference = (CalteVik.IToleranceBar*) 0;
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public CIToleranceBar(IntPtr Arg)
        {
            bool flag = false;
            try
            {
                // The pointer is taken as is, with no check. IntPtr.Zero gives a null Reference.
                this.Reference = (CalteVik.IToleranceBar*) Arg.ToPointer();
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        public CIToleranceBar(CalteVik.IToleranceBar* Arg)
        {
            bool flag = false;
            try
            {
                this.Reference = Arg;
                flag = true;
            }
            finally
            {
                if (!flag)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Rebinds this wrapper to another native object. Null is accepted unchanged, and nothing
        /// here releases or checks the previous pointer.
        /// </summary>
        public void SetIFReference(CalteVik.IToleranceBar* Arg)
        {
            this.Reference = Arg;
        }

        private List<string> BaseObject0_Signature()
        {
            return new List<string>();
        }

        private List<string> ContextGroup1_Signature()
        {
            return new List<string>();
        }

        private List<string> DisplayObject2_Signature()
        {
            return new List<string>();
        }

        private List<string> LayoutableObject3_Signature()
        {
            return new List<string>();
        }

        private List<string> SetFillStyleResourceTable4_Signature()
        {
            return new List<string> { "char*" };
        }

        private List<string> GetFillStyleResourceTable5_Signature()
        {
            return new List<string>();
        }

        private List<string> SetBackgroundFillStyle6_Signature()
        {
            return new List<string> { "char*" };
        }

        private List<string> GetBackgroundFillStyle7_Signature()
        {
            return new List<string>();
        }

        private List<string> SetBorderLineStyle8_Signature()
        {
            return new List<string> { "char*" };
        }

        private List<string> GetBorderLineStyle9_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSeparatorLineStyle10_Signature()
        {
            return new List<string> { "char*" };
        }

        private List<string> GetSeparatorLineStyle11_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarCount12_Signature()
        {
            // Unsigned on the native side, so a negative count cannot be passed through.
            return new List<string> { "unsigned int" }; 
        }

        private List<string> GetSubBarCount13_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarMinimumHeight14_Signature()
        {
            return new List<string> {"CalteVik::CQuantity"}; 
        }

        private List<string> GetSubBarMinimumHeight15_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarDistance16_Signature()
        {
            return new List<string> { "CalteVik::CQuantity" }; 
        }

        private List<string> GetSubBarDistance17_Signature()
        {
            return new List<string>();
        }

        private List<string> SetDataStartIndices18_Signature()
        {
            return new List<string> {"std::vector<unsigned int,std::allocator<unsigned int> >"};
        }

        /// <summary>
        /// Unlike the scalar getters, this getter lists a parameter: the native call takes the
        /// vector as its argument rather than taking nothing. The other vector getters follow the
        /// same rule.
        /// </summary>
        private List<string> GetDataStartIndices19_Signature()
        {
            return new List<string> { "std::vector<unsigned int,std::allocator<unsigned int> >" };
        }

        private List<string> SetSubBarVisibilities20_Signature()
        {
            return new List<string> {"std::vector<enum CalteVik::IToleranceBar::SubBarVisibility,std::allocator<enum CalteVik::IToleranceBar::SubBarVisibility> >"};
        }

        private List<string> GetSubBarVisibilities21_Signature()
        {
            return new List<string> {"std::vector<enum CalteVik::IToleranceBar::SubBarVisibility,std::allocator<enum CalteVik::IToleranceBar::SubBarVisibility> >"};
        }

        private List<string> SetSubBarTexts22_Signature()
        {
            return new List<string> {"std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >"};
        }

        private List<string> GetSubBarTexts23_Signature()
        {
            return new List<string> {"std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >"};
        }

        private List<string> SetSubBarTextPositions24_Signature()
        {
            return new List<string> {"std::vector<enum CalteVik::IToleranceBar::SubBarTextPosition,std::allocator<enum CalteVik::IToleranceBar::SubBarTextPosition> >"}; 
        }

        private List<string> GetSubBarTextPositions25_Signature()
        {
            return new List<string> {"std::vector<enum CalteVik::IToleranceBar::SubBarTextPosition,std::allocator<enum CalteVik::IToleranceBar::SubBarTextPosition> >"};
        }

        private List<string> SetSubBarTextOutsideBehaviour26_Signature()
        {
            return new List<string> {"CalteVik::IToleranceBar::SubBarTextOutsideBehaviour"}; 
        }

        private List<string> GetSubBarTextOutsideBehaviour27_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarTextRefLayoutableItem28_Signature()
        {
            return new List<string> { "char*" }; 
        }

        private List<string> GetSubBarTextRefLayoutableItem29_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarTextOffsets30_Signature()
        {
            return new List<string> { "std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >" }; 
        }

        private List<string> GetSubBarTextOffsets31_Signature()
        {
            return new List<string> { "std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >" };
        }

        private List<string> SetSubBarTextFont32_Signature()
        {
            return new List<string> { "char*" }; 
        }

        private List<string> GetSubBarTextFont33_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarTextStyles34_Signature()
        {
            return new List<string> { "std::vector<int,std::allocator<int> >"}; 
        }

        private List<string> GetSubBarTextStyles35_Signature()
        {
            return new List<string> { "std::vector<int,std::allocator<int> >" };
        }

        private List<string> SetSubBarTextStyleResourceTable36_Signature()
        {
            return new List<string> { "char*" }; 
        }

        private List<string> GetSubBarTextStyleResourceTable37_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSubBarTextStyleDefault38_Signature()
        {
            return new List<string> { "char*" }; 
        }

        private List<string> GetSubBarTextStyleDefault39_Signature()
        {
            return new List<string>();
        }

        private List<string> SetSeparatorData40_Signature()
        {
            // Order matters: the unsigned index comes first, then the text.
            return new List<string> { "unsigned int", "char*" }; 
        }

        private List<string> GetSeparatorData41_Signature()
        {
            // Takes only the index, matching the first parameter of SetSeparatorData.
            return new List<string> { "unsigned int" }; 
        }

        private List<string> SetStateData42_Signature()
        {
            // Same shape as SetSeparatorData: index first, then text.
            return new List<string> { "unsigned int", "char*" }; 
        }

        private List<string> GetStateData43_Signature()
        {
            return new List<string> { "unsigned int" }; 
        }

        private List<string> RemoveMeasData44_Signature()
        {
            // Takes no arguments, so removing measurement data has nothing to select by.
            return new List<string>();
        }
    }
}
