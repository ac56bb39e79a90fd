using System;
using System.Collections.Generic;

using CalteVik;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native I3DHotSpotSymbol pointer. Its construction and signature lists follow the
    /// same layout as CI3DHotSpotText.
    /// </summary>
    public class CI3DHotSpotSymbol : CWrapperHelper, I3DHotSpotSymbol
    {
        /// <summary>
        /// Raw native pointer, stored as given by the constructors and SetIFReference. Null is
        /// allowed, and the parameterless constructor leaves it null.
        /// </summary>
        public unsafe CalteVik.I3DHotSpotSymbol* Reference;
    
        public unsafe CI3DHotSpotSymbol()
        {
            // The finally block disposes the object only if the try block exits before ok is set.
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
    
        public unsafe CI3DHotSpotSymbol(System.IntPtr Arg)
        {
            bool ok = false;
            try
            {
                // IntPtr.Zero gives a null Reference, because no check is made.
                Reference = (CalteVik.I3DHotSpotSymbol*)Arg.ToPointer();
                ok = true;
            }
            finally
            {
                if (!ok)
                    Dispose(true);
            }
        }
    
        public unsafe CI3DHotSpotSymbol(CalteVik.I3DHotSpotSymbol* Arg)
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
        public unsafe void SetIFReference(CalteVik.I3DHotSpotSymbol* Arg)
        {
            Reference = Arg;
        }
    

    
        private List<string> BaseObject0_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> ContextGroup1_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetSymbolResource2_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetSymbolResource3_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetLineStyle4_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetLineStyle5_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetFillStyle6_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetFillStyle7_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// Enum names carry their native scope. RotationMode is scoped to I3DHotSpotSymbol, while
        /// DefaultPlane below comes from I3DProjection.
        /// </summary>
        private List<string> SetRotationMode8_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::I3DHotSpotSymbol::RotationMode");
            return Params;
        }
    
    
        private List<string> GetRotationMode9_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetDefaultPlane10_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::I3DProjection::DefaultPlane");
            return Params;
        }
    
    
        private List<string> GetDefaultPlane11_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetTokenText12_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return Params;
        }
    
    
        private List<string> GetTokenText13_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetTokenFont14_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetTokenFont15_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetTokenStyle16_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("char*");
            return Params;
        }
    
    
        private List<string> GetTokenStyle17_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The int comes first. GetOutsideBehaviour19 lists only that int, matching the first
        /// parameter here.
        /// </summary>
        private List<string> SetOutsideBehaviour18_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
    		Params.Add("CalteVik::I3DHotSpotSymbol::OutsideBehaviour3D");
            return Params;
        }
    
    
        private List<string> GetOutsideBehaviour19_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> SetSymbolAlignment20_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::I3DHotSpotSymbol::SymbolAlignment");
            return Params;
        }
    
    
        private List<string> GetSymbolAlignment21_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetAlignmentCoordinateType22_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("CalteVik::ICoreTypes::CoordinateType");
            return Params;
        }
    
    
        private List<string> GetAlignmentCoordinateType23_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        private List<string> SetUncoverFactor24_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> GetUncoverFactor25_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// This is the only bool parameter in these wrappers. Reflection is passed as a plain flag,
        /// with no enum.
        /// </summary>
        private List<string> SetReflection26_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("bool");
            return Params;
        }
    
    
        private List<string> GetReflection27_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    
        /// <summary>
        /// The HitId setter takes a single int, as in CI3DHotSpotText.
        /// </summary>
        private List<string> SetHitId28_Signature()
        {
            List<string> Params = new List<string>();
    		Params.Add("int");
            return Params;
        }
    
    
        private List<string> GetHitId29_Signature()
        {
            List<string> Params = new List<string>();
    
            return Params;
        }
    
    }
}
