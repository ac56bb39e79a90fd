using System;
using System.Collections.Generic;

using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native IFontResourceSet pointer, with the same construction pattern as the other
    /// interface wrappers.
    /// </summary>
    public class CIFontResourceSet : CWrapperHelper, IFontResourceSet
    {
        /// <summary>
        /// Raw native pointer, stored unchanged. It is null after the parameterless constructor.
        /// </summary>
        public unsafe CalteVik.IFontResourceSet* Reference;
    
        public unsafe CIFontResourceSet()
        {
            bool ok = false;
            try
            {
                Reference = null;
                ok = true;
            }
            finally
            {
                if (!ok)
                    Dispose(true);
            }
        }
    
        public unsafe CIFontResourceSet(System.IntPtr Arg)
        {
            bool ok = false;
            try
            {
                // IntPtr.Zero gives a null Reference, because no check is made.
                Reference = (CalteVik.IFontResourceSet*)Arg.ToPointer();
                ok = true;
            }
            finally
            {
                if (!ok)
                    Dispose(true);
            }
        }
    
        public unsafe CIFontResourceSet(CalteVik.IFontResourceSet* Arg)
        {
            bool ok = false;
            try
            {
                Reference = Arg;
                ok = true;
            }
            finally
            {
                if (!ok)
                    Dispose(true);
            }
        }
    
        /// <summary>
        /// Replaces the pointer without releasing or disposing the one held before.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IFontResourceSet* Arg)
        {
            Reference = Arg;
        }
    

    
        private List<string> BaseObject0_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> FontResource1_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Every table member passes two unsigned ints, and each Get list is identical to its Set
        /// list. Native unsigned int has no negative values.
        /// </summary>
        private List<string> SetTableSize2_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("unsigned int");
    		Params.Add("unsigned int");
            return Params;
        }
    
    
        private List<string> GetTableSize3_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("unsigned int");
    		Params.Add("unsigned int");
            return Params;
        }
    
    
        /// <summary>
        /// The FontDefinition comes first, followed by the same two unsigned ints used for the
        /// table size and the current index.
        /// </summary>
        private List<string> SetFontDefinition4_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::IFontResourceSet::FontDefinition");
    		Params.Add("unsigned int");
    		Params.Add("unsigned int");
            return Params;
        }
    
    
        private List<string> GetFontDefinition5_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::IFontResourceSet::FontDefinition");
    		Params.Add("unsigned int");
    		Params.Add("unsigned int");
            return Params;
        }
    
    
        private List<string> SetCurrentIndex6_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("unsigned int");
    		Params.Add("unsigned int");
            return Params;
        }
    
    
        private List<string> GetCurrentIndex7_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("unsigned int");
    		Params.Add("unsigned int");
            return Params;
        }
    
    }
}
