namespace DordeNia
{
    using CalteVik;
    
    
    /// <summary>
    /// Managed view of one native IFac3DMarker. Only the raw pointer is held, in Reference. Each
    /// private _Signature method lists the native parameter types of one wrapped method, in
    /// parameter order. The number in each method's name is that method's index.
    /// </summary>
    public class CIFac3DMarker : CWrapperHelper, IFac3DMarker
    {
        
        /// <summary>
        /// Raw native pointer. It stays null until a constructor with an argument or SetIFReference
        /// supplies one.
        /// </summary>
        public unsafe CalteVik.IFac3DMarker* Reference;
        
        /// <summary>
        /// Builds an empty wrapper. Reference stays null until SetIFReference is called.
        /// </summary>
        public unsafe CIFac3DMarker()
        {
            // error_set turns true only after the assignment has finished, so the finally block
            // can tell a completed constructor from one interrupted by an exception.
            bool error_set = false;
            try
            {
                this.Reference = null;
                error_set = true;
            }
            finally
            {
                // error_set is false here only if the try block threw. In that case Dispose(true)
                // runs before the exception leaves the constructor, and the half-built object is
                // never returned to the caller.
                if (!error_set)
                {
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Takes the native address as an IntPtr for callers that cannot hold a typed pointer.
        /// Passing IntPtr.Zero gives the same null Reference as the default constructor.
        /// </summary>
        public unsafe CIFac3DMarker(System.IntPtr Arg)
        {
            bool error_set = false;
            try
            {
                // The address is cast as it is. Nothing here checks that it points to an
                // IFac3DMarker.
                this.Reference = ((CalteVik.IFac3DMarker*)(Arg.ToPointer()));
                error_set = true;
            }
            finally
            {
                if (!error_set)
                {
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Works like the IntPtr overload, for unsafe callers that already hold a typed pointer.
        /// </summary>
        public unsafe CIFac3DMarker(CalteVik.IFac3DMarker* Arg)
        {
            bool error_set = false;
            try
            {
                this.Reference = Arg;
                error_set = true;
            }
            finally
            {
                if (!error_set)
                {
                    this.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Overwrites Reference directly, without the constructors' try/finally. The earlier
        /// pointer is dropped without any call on it, and null is accepted.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IFac3DMarker* Arg)
        {
            this.Reference = Arg;
        }
        
        /// <summary>
        /// A method with no parameters gives an empty list. Return types are never recorded, so
        /// getters such as GetMarkerType4 also give an empty list.
        /// </summary>
        private System.Collections.Generic.List<string> BaseObject0_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> Data1_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// Three doubles, in the order the native method takes them.
        /// </summary>
        private System.Collections.Generic.List<string> SetValueTriple2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            return ret;
        }
        
        private System.Collections.Generic.List<string> SetMarkerType3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // Enum parameters keep their full native C++ scope, written with :: rather than the C#
            // dot.
            ret.Add("CalteVik::IFacadeTypes::Fac3DMarkerType");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetMarkerType4_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetForceCartesian5_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetForceCartesian6_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetChartId7_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // Identifiers are passed as narrow char* strings, while titles and texts further down
            // use wide strings.
            ret.Add("char*");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetChartId8_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetVisible9_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetVisible10_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> IsVisible11_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetLegendTitle12_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // std::wstring appears in its expanded std::basic_string form, exactly as the native
            // declaration spells it out.
            ret.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetLegendTitle13_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetMarkerDragMode14_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::IFacadeTypes::FacDragMode");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetMarkerDragMode15_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetReferencedFacTraceId16_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetReferencedFacTraceId17_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetScaleTypes18_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            return ret;
        }
        
        /// <summary>
        /// This getter lists three scale types as parameters of the native method. Whatever value
        /// it hands back is not visible in this list.
        /// </summary>
        private System.Collections.Generic.List<string> GetScaleTypes19_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            return ret;
        }
        
        /// <summary>
        /// The curved-axes variant takes two scale types, where SetScaleTypes18 takes three.
        /// </summary>
        private System.Collections.Generic.List<string> SetScaleTypesCurvedAxes20_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetScaleTypesCurvedAxes21_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            return ret;
        }
        
        private System.Collections.Generic.List<string> SetFollowXPoints22_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetFollowXPoints23_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetFollowYPoints24_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetFollowYPoints25_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetFollowZValues26_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetFollowZValues27_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> GetSP3DMarkerExt28_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetSymbolType29_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::IFacadeTypes::FacSymbolType");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetSymbolType30_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetSymbolAlignment31_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::IFacadeTypes::Fac3DSymbolAlignment");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetSymbolAlignment32_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetSymbolTokenText33_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetSymbolTokenText34_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return ret;
        }
        
        private System.Collections.Generic.List<string> SetSymbolVisible35_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetSymbolVisible36_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> GetSP3DHotSpotSymbol37_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetLineVisibles38_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetLineVisibles39_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        /// <summary>
        /// Unlike the scale types, the curved-axes visibility methods keep the same three bools as
        /// the plain ones.
        /// </summary>
        private System.Collections.Generic.List<string> SetLineVisiblesCurvedAxes40_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetLineVisiblesCurvedAxes41_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> SetLineGroundMarksVisible42_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetLineGroundMarksVisible43_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetLineHotSpotToWallOnly44_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetLineHotSpotToWallOnly45_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> GetSP3DHotSpotLine46_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        private System.Collections.Generic.List<string> SetPlaneVisibles47_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetPlaneVisibles48_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> SetPlaneVisiblesCurvedAxes49_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetPlaneVisiblesCurvedAxes50_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetSP3DHotSpotPlane51_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// Text slots are counted and indexed with unsigned int.
        /// </summary>
        private System.Collections.Generic.List<string> SetTextsCount52_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetTextsCount53_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// The slot index comes first, then the text.
        /// </summary>
        private System.Collections.Generic.List<string> SetText54_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            ret.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return ret;
        }
        
        /// <summary>
        /// The getter takes the same two parameters as SetText54: the slot index and a wide string.
        /// </summary>
        private System.Collections.Generic.List<string> GetText55_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            ret.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return ret;
        }
        
        private System.Collections.Generic.List<string> SetTextAlignment56_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            ret.Add("CalteVik::IFacadeTypes::Fac3DTextHorizontalAlignment");
            ret.Add("CalteVik::IFacadeTypes::Fac3DTextVerticalAlignment");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetTextAlignment57_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            ret.Add("CalteVik::IFacadeTypes::Fac3DTextHorizontalAlignment");
            ret.Add("CalteVik::IFacadeTypes::Fac3DTextVerticalAlignment");
            return ret;
        }
        
        private System.Collections.Generic.List<string> SetTextVisible58_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            ret.Add("bool");
            return ret;
        }
        
        /// <summary>
        /// Only the slot index is passed. The visibility value is not among the parameters.
        /// </summary>
        private System.Collections.Generic.List<string> GetTextVisible59_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            return ret;
        }
        
        /// <summary>
        /// Ground-mark texts are indexed with a signed int, unlike the unsigned int used for text
        /// slots, so a negative index can be expressed here.
        /// </summary>
        private System.Collections.Generic.List<string> SetGroundMarkText60_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return ret;
        }
        
        private System.Collections.Generic.List<string> GetGroundMarkText61_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            return ret;
        }
        
        /// <summary>
        /// Takes an unsigned int text slot index, unlike the other GetSP3DHotSpot methods, which
        /// take no parameters.
        /// </summary>
        private System.Collections.Generic.List<string> GetSP3DHotSpotText62_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            return ret;
        }
    }
}
