/*
 * Wraps one native marker object so managed code can call its methods through a single dispatcher.
 * Each public wrapper boxes its arguments into an object array and fetches its parameter-type list
 * from the matching _Signature method. It then passes both to CallNative, inherited from
 * CWrapperHelper, together with Reference, the native method name, its own MethodInfo and a
 * managed and native return type. The result comes back as object and is cast or unboxed to the
 * declared type. For ref parameters, the affected array elements are read back after the call.
 * Reference is the class's one field, and nothing here checks it for null before a wrapper hands
 * it on.
 */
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
            // The assignment below cannot throw by itself, so in this constructor the finally
            // branch with Dispose only runs if an exception arises from outside the statement,
            // such as a thread abort.
            try
            {
                // A pointer field in C# already starts as null, so this line leaves the value
                // unchanged and sets no other state.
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
                    // Dispose(true) is not declared in this class, so it is reached through
                    // CWrapperHelper or its bases; what it releases is decided there.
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
            // Same completion flag as in the default constructor: it flips only after the pointer
            // has been stored.
            bool error_set = false;
            try
            {
                // The address is cast as it is. Nothing here checks that it points to an
                // IFac3DMarker.
                this.Reference = ((CalteVik.IFac3DMarker*)(Arg.ToPointer()));
                // Setting the flag after the cast, not before, is what keeps the finally block
                // from disposing a wrapper whose field was written successfully.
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
            // With a typed pointer there is no conversion step, so the try block holds only the
            // field write and the flag.
            bool error_set = false;
            try
            {
                // Only the address is stored. No call is made on the native object here, so this
                // constructor does nothing to its lifetime.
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
            // Each wrapper reads Reference once, as the first argument to CallNative, so a pointer
            // set here is used from the next wrapper call onward. A call already inside CallNative
            // keeps the pointer it was given.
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
        
        /// <summary>
        /// Data takes no parameters. Its native return type, CalteVik::IFacData*, is given
        /// separately in the Data wrapper, not in this list.
        /// </summary>
        private System.Collections.Generic.List<string> Data1_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// Three doubles, in the order the native method takes them.
        /// </summary>
        private System.Collections.Generic.List<string> SetValueTriple2_Signature()
        {
            // A fresh list is built on every call, so nothing added to one call's list can carry
            // over into another call.
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // Position matters: the first, second and third entries line up with dX, dY and dZ,
            // which SetValueTriple boxes into the argument array in that same order.
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            return ret;
        }
        
        /// <summary>
        /// The managed Fac3DMarkerType value travels boxed in the argument array, while this single
        /// entry names the matching native enum.
        /// </summary>
        private System.Collections.Generic.List<string> SetMarkerType3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // Enum parameters keep their full native C++ scope, written with :: rather than the C#
            // dot.
            ret.Add("CalteVik::IFacadeTypes::Fac3DMarkerType");
            return ret;
        }
        
        /// <summary>
        /// Empty for the same reason as the other parameterless getters. The enum return type is
        /// named in the GetMarkerType wrapper instead.
        /// </summary>
        private System.Collections.Generic.List<string> GetMarkerType4_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// One bool, matching the single bForceCartesian argument.
        /// </summary>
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
        
        /// <summary>
        /// SetChartId boxes a managed string as its only argument, and this entry gives that
        /// argument's native form.
        /// </summary>
        private System.Collections.Generic.List<string> SetChartId7_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            // Identifiers are passed as narrow char* strings, while titles and texts further down
            // use wide strings.
            ret.Add("char*");
            return ret;
        }
        
        /// <summary>
        /// The char* return type of GetChartId is given in its wrapper, not here, so this list
        /// stays empty.
        /// </summary>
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
        
        /// <summary>
        /// GetVisible10 and IsVisible11 both take no parameters, and both wrappers unbox a bool.
        /// Only the native method name passed to CallNative differs.
        /// </summary>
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
        
        /// <summary>
        /// One enum entry for the drag mode, matching the eFacDragMode argument of
        /// SetMarkerDragMode.
        /// </summary>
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
        
        /// <summary>
        /// Uses the same narrow char* form as SetChartId7 for the single pId argument.
        /// </summary>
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
        
        /// <summary>
        /// Three enum entries in the order of eFacScaleType0, eFacScaleType1 and eFacScaleType2 as
        /// SetScaleTypes boxes them.
        /// </summary>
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
        
        /// <summary>
        /// Two entries, matching the Theta and Phi ref parameters of GetScaleTypesCurvedAxes.
        /// Element 0 is Theta and element 1 is Phi.
        /// </summary>
        private System.Collections.Generic.List<string> GetScaleTypesCurvedAxes21_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            ret.Add("CalteVik::IFacadeTypes::FacScaleType");
            return ret;
        }
        
        /// <summary>
        /// The Follow setters for X points, Y points and Z values each list one bool, and their
        /// three getters list none.
        /// </summary>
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
        
        /// <summary>
        /// No parameters. The smart-pointer return type is named only in the GetSP3DMarkerExt
        /// wrapper.
        /// </summary>
        private System.Collections.Generic.List<string> GetSP3DMarkerExt28_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// One enum entry. SetSymbolType unboxes a bool result, while SetSymbolAlignment, listed
        /// next, returns nothing.
        /// </summary>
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
        
        /// <summary>
        /// One enum entry for the alignment value of SetSymbolAlignment.
        /// </summary>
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
        
        /// <summary>
        /// Uses the same expanded wide-string spelling as SetLegendTitle12 for the token text.
        /// </summary>
        private System.Collections.Generic.List<string> SetSymbolTokenText33_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return ret;
        }
        
        /// <summary>
        /// The wide string is listed as a parameter of the getter. This fits GetSymbolTokenText,
        /// which puts its ref string into the argument array and reads element 0 back after the
        /// call.
        /// </summary>
        private System.Collections.Generic.List<string> GetSymbolTokenText34_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            return ret;
        }
        
        /// <summary>
        /// One bool, matching bVisible of SetSymbolVisible.
        /// </summary>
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
        
        /// <summary>
        /// Of the hot-spot getters for symbol, line, plane and text, this is one of the three that
        /// take no parameters. Each of the four wrappers names a CSmartPtr type as its result.
        /// </summary>
        private System.Collections.Generic.List<string> GetSP3DHotSpotSymbol37_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// Three bools for the X, Y and Z directions, in that order.
        /// </summary>
        private System.Collections.Generic.List<string> SetLineVisibles38_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        /// <summary>
        /// The getter lists the same three bools, matching the three ref bool parameters that
        /// GetLineVisibles copies into the array and reads back.
        /// </summary>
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
        
        /// <summary>
        /// One bool for the ground-mark visibility flag. Its getter, below, lists none.
        /// </summary>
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
        
        /// <summary>
        /// One bool, matching bHotSpotToWallOnly.
        /// </summary>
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
        
        /// <summary>
        /// No parameters. The CSmartPtr return type for the line hot spot appears only in its
        /// wrapper.
        /// </summary>
        private System.Collections.Generic.List<string> GetSP3DHotSpotLine46_Signature()
        {
            return new System.Collections.Generic.List<string>();
        }
        
        /// <summary>
        /// Plane visibility uses the same three-bool shape as line visibility, in X, Y, Z order.
        /// </summary>
        private System.Collections.Generic.List<string> SetPlaneVisibles47_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        /// <summary>
        /// As with GetLineVisibles39, the three bools here match the ref parameters that
        /// GetPlaneVisibles reads back after the call.
        /// </summary>
        private System.Collections.Generic.List<string> GetPlaneVisibles48_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("bool");
            ret.Add("bool");
            ret.Add("bool");
            return ret;
        }
        
        /// <summary>
        /// Theta, azimuth and height flags, in that order, as SetPlaneVisiblesCurvedAxes boxes
        /// them.
        /// </summary>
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
        
        /// <summary>
        /// No parameters. The plane hot-spot getter takes nothing, unlike the text hot-spot getter
        /// further down.
        /// </summary>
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
        
        /// <summary>
        /// No parameters. The unsigned int count is named as the return type in GetTextsCount.
        /// </summary>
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
        
        /// <summary>
        /// Slot index first, then horizontal and then vertical alignment.
        /// </summary>
        private System.Collections.Generic.List<string> SetTextAlignment56_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            ret.Add("CalteVik::IFacadeTypes::Fac3DTextHorizontalAlignment");
            ret.Add("CalteVik::IFacadeTypes::Fac3DTextVerticalAlignment");
            return ret;
        }
        
        /// <summary>
        /// Same three entries as the setter. GetTextAlignment passes the index in and reads back
        /// only elements 1 and 2, the two alignments.
        /// </summary>
        private System.Collections.Generic.List<string> GetTextAlignment57_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("unsigned int");
            ret.Add("CalteVik::IFacadeTypes::Fac3DTextHorizontalAlignment");
            ret.Add("CalteVik::IFacadeTypes::Fac3DTextVerticalAlignment");
            return ret;
        }
        
        /// <summary>
        /// Slot index, then the visibility flag.
        /// </summary>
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
        
        /// <summary>
        /// Only the signed index is listed. The text comes back as the return value of
        /// GetGroundMarkText, not through the argument array.
        /// </summary>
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

        /// <summary>
        /// Passes an empty argument array and names CSmartPtr_CBaseObject_IBaseObject as the
        /// managed result type. Casting a null result gives null, while an object of another class
        /// throws InvalidCastException.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // GetCurrentMethod supplies this wrapper's own MethodInfo, which carries its managed
            // parameter list, including any ref modifiers.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// The managed type handed to CallNative is the class CIFacData, but the result is cast to
        /// the interface IFacData, so any object implementing that interface passes the cast.
        /// </summary>
        public virtual unsafe IFacData Data()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "Data", Data1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacData), "CalteVik::IFacData*", __Args);
            return (IFacData)__RetVal;
        }

        /// <summary>
        /// dX, dY and dZ are boxed in that order to match SetValueTriple2_Signature. The bool
        /// result is then unboxed, so a null result throws NullReferenceException and a boxed
        /// non-bool throws InvalidCastException.
        /// </summary>
        public virtual unsafe bool SetValueTriple(double dX, double dY, double dZ)
        {
            object[] __Args = new object[] { dX, dY, dZ };
            object __RetVal = CallNative(Reference, "SetValueTriple", SetValueTriple2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Void wrapper: typeof(void) and the native name void are passed as the return
        /// description, and whatever CallNative returns is ignored.
        /// </summary>
        public virtual unsafe void SetMarkerType(Fac3DMarkerType eFac3DMarkerType)
        {
            object[] __Args = new object[] { eFac3DMarkerType };
            CallNative(Reference, "SetMarkerType", SetMarkerType3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxing to Fac3DMarkerType succeeds for a boxed Fac3DMarkerType or a boxed value of the
        /// enum's underlying integral type. Any other boxed type throws InvalidCastException, and
        /// null throws NullReferenceException.
        /// </summary>
        public virtual unsafe Fac3DMarkerType GetMarkerType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetMarkerType", GetMarkerType4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Fac3DMarkerType), "CalteVik::IFacadeTypes::Fac3DMarkerType", __Args);
            return (Fac3DMarkerType)__RetVal;
        }

        /// <summary>
        /// bForceCartesian is boxed as the single array element, matching the one bool entry of its
        /// signature.
        /// </summary>
        public virtual unsafe void SetForceCartesian(bool bForceCartesian)
        {
            object[] __Args = new object[] { bForceCartesian };
            CallNative(Reference, "SetForceCartesian", SetForceCartesian5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxes the result the same way as the other bool getters, so a null result throws
        /// instead of reading as false.
        /// </summary>
        public virtual unsafe bool GetForceCartesian()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetForceCartesian", GetForceCartesian6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// A null pId is placed into the array unchanged. The bool result is unboxed after the
        /// call.
        /// </summary>
        public virtual unsafe bool SetChartId(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetChartId", SetChartId7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Casting a null __RetVal to string gives null without error, so callers can receive null
        /// here.
        /// </summary>
        public virtual unsafe string GetChartId()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetChartId", GetChartId8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetVisible", SetVisible9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Same call shape as IsVisible. The two wrappers differ only in the native method name
        /// they pass.
        /// </summary>
        public virtual unsafe bool GetVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetVisible", GetVisible10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Like GetVisible, this passes no arguments and unboxes a bool.
        /// </summary>
        public virtual unsafe bool IsVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "IsVisible", IsVisible11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// wsLegendTitle is copied into element 0, and after the call element 0 is cast back into
        /// the caller's variable. If the element is left as it was, the caller keeps the same
        /// string. If it holds a non-string, the cast throws.
        /// </summary>
        public virtual unsafe void SetLegendTitle(ref string wsLegendTitle)
        {
            object[] __Args = new object[] { wsLegendTitle };
            CallNative(Reference, "SetLegendTitle", SetLegendTitle12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsLegendTitle = (string)__Args[0];
        }

        /// <summary>
        /// The result is cast to string, so a null result reaches the caller as null.
        /// </summary>
        public virtual unsafe string GetLegendTitle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLegendTitle", GetLegendTitle13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// The drag-mode enum is boxed as the only argument, and the call returns nothing.
        /// </summary>
        public virtual unsafe void SetMarkerDragMode(FacDragMode eFacDragMode)
        {
            object[] __Args = new object[] { eFacDragMode };
            CallNative(Reference, "SetMarkerDragMode", SetMarkerDragMode14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxes a FacDragMode under the same rules as GetMarkerType.
        /// </summary>
        public virtual unsafe FacDragMode GetMarkerDragMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetMarkerDragMode", GetMarkerDragMode15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacDragMode), "CalteVik::IFacadeTypes::FacDragMode", __Args);
            return (FacDragMode)__RetVal;
        }

        /// <summary>
        /// Same shape as SetChartId: one managed string in, one unboxed bool out.
        /// </summary>
        public virtual unsafe bool SetReferencedFacTraceId(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetReferencedFacTraceId", SetReferencedFacTraceId16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// A null result reaches the caller as a null string.
        /// </summary>
        public virtual unsafe string GetReferencedFacTraceId()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetReferencedFacTraceId", GetReferencedFacTraceId17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// The three enum values are boxed in parameter order, and the bool result is unboxed.
        /// </summary>
        public virtual unsafe bool SetScaleTypes(FacScaleType eFacScaleType0, FacScaleType eFacScaleType1, FacScaleType eFacScaleType2)
        {
            object[] __Args = new object[] { eFacScaleType0, eFacScaleType1, eFacScaleType2 };
            object __RetVal = CallNative(Reference, "SetScaleTypes", SetScaleTypes18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The current ref values go into the array first. Afterwards each element is cast back in
        /// order 0, 1, 2. If element 1 fails to unbox, eFacScaleType0 has already been updated,
        /// while eFacScaleType1 and eFacScaleType2 keep their old values.
        /// </summary>
        public virtual unsafe void GetScaleTypes(ref FacScaleType eFacScaleType0, ref FacScaleType eFacScaleType1, ref FacScaleType eFacScaleType2)
        {
            object[] __Args = new object[] { eFacScaleType0, eFacScaleType1, eFacScaleType2 };
            CallNative(Reference, "GetScaleTypes", GetScaleTypes19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            eFacScaleType0 = (FacScaleType)__Args[0]; eFacScaleType1 = (FacScaleType)__Args[1]; eFacScaleType2 = (FacScaleType)__Args[2];
        }

        /// <summary>
        /// Theta is boxed as element 0 and Phi as element 1, in the order of
        /// SetScaleTypesCurvedAxes20_Signature.
        /// </summary>
        public virtual unsafe bool SetScaleTypesCurvedAxes(FacScaleType eFacScaleTypeTheta, FacScaleType eFacScaleTypePhi)
        {
            object[] __Args = new object[] { eFacScaleTypeTheta, eFacScaleTypePhi };
            object __RetVal = CallNative(Reference, "SetScaleTypesCurvedAxes", SetScaleTypesCurvedAxes20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Read back in order: Theta from element 0, then Phi from element 1. A failed cast of Phi
        /// leaves Theta already updated.
        /// </summary>
        public virtual unsafe void GetScaleTypesCurvedAxes(ref FacScaleType eFacScaleTypeTheta, ref FacScaleType eFacScaleTypePhi)
        {
            object[] __Args = new object[] { eFacScaleTypeTheta, eFacScaleTypePhi };
            CallNative(Reference, "GetScaleTypesCurvedAxes", GetScaleTypesCurvedAxes21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            eFacScaleTypeTheta = (FacScaleType)__Args[0]; eFacScaleTypePhi = (FacScaleType)__Args[1];
        }

        /// <summary>
        /// Unlike SetVisible, the Follow setters unbox a bool result from CallNative.
        /// </summary>
        public virtual unsafe bool SetFollowXPoints(bool bFollowXPoints)
        {
            object[] __Args = new object[] { bFollowXPoints };
            object __RetVal = CallNative(Reference, "SetFollowXPoints", SetFollowXPoints22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// No arguments. The bool result is unboxed as in the other getters.
        /// </summary>
        public virtual unsafe bool GetFollowXPoints()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFollowXPoints", GetFollowXPoints23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same shape as SetFollowXPoints, with the Y flag.
        /// </summary>
        public virtual unsafe bool SetFollowYPoints(bool bFollowYPoints)
        {
            object[] __Args = new object[] { bFollowYPoints };
            object __RetVal = CallNative(Reference, "SetFollowYPoints", SetFollowYPoints24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetFollowYPoints()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFollowYPoints", GetFollowYPoints25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same shape as the X and Y Follow setters, with the Z flag.
        /// </summary>
        public virtual unsafe bool SetFollowZValues(bool bFollowZValues)
        {
            object[] __Args = new object[] { bFollowZValues };
            object __RetVal = CallNative(Reference, "SetFollowZValues", SetFollowZValues26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetFollowZValues()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFollowZValues", GetFollowZValues27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Names CSmartPtr_C3DMarkerExt_I3DMarkerExt as the managed result, and a null result casts
        /// to null.
        /// </summary>
        public virtual unsafe CSmartPtr_C3DMarkerExt_I3DMarkerExt GetSP3DMarkerExt()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DMarkerExt", GetSP3DMarkerExt28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DMarkerExt_I3DMarkerExt), "CalteVik::CSmartPtr<CalteVik::C3DMarkerExt,CalteVik::I3DMarkerExt>", __Args);
            return (CSmartPtr_C3DMarkerExt_I3DMarkerExt)__RetVal;
        }

        /// <summary>
        /// The symbol type is boxed as the only argument, and the bool result is unboxed.
        /// </summary>
        public virtual unsafe bool SetSymbolType(FacSymbolType eType)
        {
            object[] __Args = new object[] { eType };
            object __RetVal = CallNative(Reference, "SetSymbolType", SetSymbolType29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe FacSymbolType GetSymbolType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSymbolType", GetSymbolType30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacSymbolType), "CalteVik::IFacadeTypes::FacSymbolType", __Args);
            return (FacSymbolType)__RetVal;
        }

        /// <summary>
        /// Void setter: the alignment enum is boxed and the call's result is discarded.
        /// </summary>
        public virtual unsafe void SetSymbolAlignment(Fac3DSymbolAlignment e3DSymbolAlignment)
        {
            object[] __Args = new object[] { e3DSymbolAlignment };
            CallNative(Reference, "SetSymbolAlignment", SetSymbolAlignment31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxes Fac3DSymbolAlignment under the same rules as the other enum getters.
        /// </summary>
        public virtual unsafe Fac3DSymbolAlignment GetSymbolAlignment()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSymbolAlignment", GetSymbolAlignment32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(Fac3DSymbolAlignment), "CalteVik::IFacadeTypes::Fac3DSymbolAlignment", __Args);
            return (Fac3DSymbolAlignment)__RetVal;
        }

        /// <summary>
        /// Although this is a setter, the string is taken by ref and element 0 is read back after
        /// the call, so the caller's variable ends up with whatever that element holds.
        /// </summary>
        public virtual unsafe void SetSymbolTokenText(ref string wsTokenText)
        {
            object[] __Args = new object[] { wsTokenText };
            CallNative(Reference, "SetSymbolTokenText", SetSymbolTokenText33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsTokenText = (string)__Args[0];
        }

        /// <summary>
        /// Element 0 is read back before the bool is unboxed. If the bool cast then throws,
        /// wsTokenText has already been updated.
        /// </summary>
        public virtual unsafe bool GetSymbolTokenText(ref string wsTokenText)
        {
            object[] __Args = new object[] { wsTokenText };
            object __RetVal = CallNative(Reference, "GetSymbolTokenText", GetSymbolTokenText34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsTokenText = (string)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// One bool in, no result.
        /// </summary>
        public virtual unsafe void SetSymbolVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetSymbolVisible", SetSymbolVisible35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetSymbolVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSymbolVisible", GetSymbolVisible36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Names the symbol hot-spot smart-pointer type as the result. A null result casts to null.
        /// </summary>
        public virtual unsafe CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol GetSP3DHotSpotSymbol()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DHotSpotSymbol", GetSP3DHotSpotSymbol37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotSymbol,CalteVik::I3DHotSpotSymbol>", __Args);
            return (CSmartPtr_C3DHotSpotSymbol_I3DHotSpotSymbol)__RetVal;
        }

        /// <summary>
        /// Three flags boxed in X, Y, Z order, with no result.
        /// </summary>
        public virtual unsafe void SetLineVisibles(bool bXDirVisible, bool bYDirVisible, bool bZDirVisible)
        {
            object[] __Args = new object[] { bXDirVisible, bYDirVisible, bZDirVisible };
            CallNative(Reference, "SetLineVisibles", SetLineVisibles38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The three ref bools are read back from elements 0 to 2 before the bool result is
        /// unboxed. A failed cast part-way leaves the earlier flags already updated.
        /// </summary>
        public virtual unsafe bool GetLineVisibles(ref bool bXDirVisible, ref bool bYDirVisible, ref bool bZDirVisible)
        {
            object[] __Args = new object[] { bXDirVisible, bYDirVisible, bZDirVisible };
            object __RetVal = CallNative(Reference, "GetLineVisibles", GetLineVisibles39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            bXDirVisible = (bool)__Args[0]; bYDirVisible = (bool)__Args[1]; bZDirVisible = (bool)__Args[2];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Theta, azimuth and height flags are boxed in that order, with no result.
        /// </summary>
        public virtual unsafe void SetLineVisiblesCurvedAxes(bool bThetaVisible, bool bAzimuthVisible, bool bHeightVisible)
        {
            object[] __Args = new object[] { bThetaVisible, bAzimuthVisible, bHeightVisible };
            CallNative(Reference, "SetLineVisiblesCurvedAxes", SetLineVisiblesCurvedAxes40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads back the same way as GetLineVisibles, but for theta, azimuth and height.
        /// </summary>
        public virtual unsafe bool GetLineVisiblesCurvedAxes(ref bool bThetaVisible, ref bool bAzimuthVisible, ref bool bHeightVisible)
        {
            object[] __Args = new object[] { bThetaVisible, bAzimuthVisible, bHeightVisible };
            object __RetVal = CallNative(Reference, "GetLineVisiblesCurvedAxes", GetLineVisiblesCurvedAxes41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            bThetaVisible = (bool)__Args[0]; bAzimuthVisible = (bool)__Args[1]; bHeightVisible = (bool)__Args[2];
            return (bool)__RetVal;
        }

        /// <summary>
        /// One bool in, and whatever CallNative returns is ignored.
        /// </summary>
        public virtual unsafe void SetLineGroundMarksVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            CallNative(Reference, "SetLineGroundMarksVisible", SetLineGroundMarksVisible42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetLineGroundMarksVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLineGroundMarksVisible", GetLineGroundMarksVisible43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// One bool in, and whatever CallNative returns is ignored.
        /// </summary>
        public virtual unsafe void SetLineHotSpotToWallOnly(bool bHotSpotToWallOnly)
        {
            object[] __Args = new object[] { bHotSpotToWallOnly };
            CallNative(Reference, "SetLineHotSpotToWallOnly", SetLineHotSpotToWallOnly44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxes a bool, so a null result throws.
        /// </summary>
        public virtual unsafe bool GetLineHotSpotToWallOnly()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLineHotSpotToWallOnly", GetLineHotSpotToWallOnly45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Names the line hot-spot smart-pointer type. A null result casts to null.
        /// </summary>
        public virtual unsafe CSmartPtr_C3DHotSpotLine_I3DHotSpotLine GetSP3DHotSpotLine()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DHotSpotLine", GetSP3DHotSpotLine46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotLine_I3DHotSpotLine), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotLine,CalteVik::I3DHotSpotLine>", __Args);
            return (CSmartPtr_C3DHotSpotLine_I3DHotSpotLine)__RetVal;
        }

        /// <summary>
        /// Same argument layout as SetLineVisibles, sent to the native SetPlaneVisibles.
        /// </summary>
        public virtual unsafe void SetPlaneVisibles(bool bXDirVisible, bool bYDirVisible, bool bZDirVisible)
        {
            object[] __Args = new object[] { bXDirVisible, bYDirVisible, bZDirVisible };
            CallNative(Reference, "SetPlaneVisibles", SetPlaneVisibles47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The ref flags are read back from elements 0 to 2, and then the bool result is unboxed.
        /// </summary>
        public virtual unsafe bool GetPlaneVisibles(ref bool bXDirVisible, ref bool bYDirVisible, ref bool bZDirVisible)
        {
            object[] __Args = new object[] { bXDirVisible, bYDirVisible, bZDirVisible };
            object __RetVal = CallNative(Reference, "GetPlaneVisibles", GetPlaneVisibles48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            bXDirVisible = (bool)__Args[0]; bYDirVisible = (bool)__Args[1]; bZDirVisible = (bool)__Args[2];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Theta, azimuth and height flags are boxed in that order.
        /// </summary>
        public virtual unsafe void SetPlaneVisiblesCurvedAxes(bool bThetaVisible, bool bAzimuthVisible, bool bHeightVisible)
        {
            object[] __Args = new object[] { bThetaVisible, bAzimuthVisible, bHeightVisible };
            CallNative(Reference, "SetPlaneVisiblesCurvedAxes", SetPlaneVisiblesCurvedAxes49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Reads back theta, azimuth and height in order before unboxing the bool.
        /// </summary>
        public virtual unsafe bool GetPlaneVisiblesCurvedAxes(ref bool bThetaVisible, ref bool bAzimuthVisible, ref bool bHeightVisible)
        {
            object[] __Args = new object[] { bThetaVisible, bAzimuthVisible, bHeightVisible };
            object __RetVal = CallNative(Reference, "GetPlaneVisiblesCurvedAxes", GetPlaneVisiblesCurvedAxes50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            bThetaVisible = (bool)__Args[0]; bAzimuthVisible = (bool)__Args[1]; bHeightVisible = (bool)__Args[2];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Names the plane hot-spot smart-pointer type. A null result casts to null.
        /// </summary>
        public virtual unsafe CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane GetSP3DHotSpotPlane()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSP3DHotSpotPlane", GetSP3DHotSpotPlane51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotPlane,CalteVik::I3DHotSpotPlane>", __Args);
            return (CSmartPtr_C3DHotSpotPlane_I3DHotSpotPlane)__RetVal;
        }

        /// <summary>
        /// uCount is boxed as uint, which matches the unsigned int entry of its signature.
        /// </summary>
        public virtual unsafe void SetTextsCount(uint uCount)
        {
            object[] __Args = new object[] { uCount };
            CallNative(Reference, "SetTextsCount", SetTextsCount52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The result is unboxed as uint. A boxed int, even a non-negative one, throws
        /// InvalidCastException.
        /// </summary>
        public virtual unsafe uint GetTextsCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextsCount", GetTextsCount53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        /// <summary>
        /// The index is element 0 and the text element 1. Only element 1 is read back, so uIndex is
        /// never changed by the call.
        /// </summary>
        public virtual unsafe void SetText(uint uIndex, ref string wsMarkerText)
        {
            object[] __Args = new object[] { uIndex, wsMarkerText };
            CallNative(Reference, "SetText", SetText54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsMarkerText = (string)__Args[1];
        }

        /// <summary>
        /// wsMarkerText is read back from element 1 before the bool result is unboxed.
        /// </summary>
        public virtual unsafe bool GetText(uint uIndex, ref string wsMarkerText)
        {
            object[] __Args = new object[] { uIndex, wsMarkerText };
            object __RetVal = CallNative(Reference, "GetText", GetText55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            wsMarkerText = (string)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// The index comes first, then the two alignment enums, all boxed by value, and the call
        /// returns nothing.
        /// </summary>
        public virtual unsafe void SetTextAlignment(uint uIndex, Fac3DTextHorizontalAlignment e3DTextHorizontalAlignment, Fac3DTextVerticalAlignment e3DTextVerticalAlignment)
        {
            object[] __Args = new object[] { uIndex, e3DTextHorizontalAlignment, e3DTextVerticalAlignment };
            CallNative(Reference, "SetTextAlignment", SetTextAlignment56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Only elements 1 and 2 are cast back into the ref alignments. Element 0 is the by-value
        /// index.
        /// </summary>
        public virtual unsafe bool GetTextAlignment(uint uIndex, ref Fac3DTextHorizontalAlignment e3DTextHorizontalAlignment, ref Fac3DTextVerticalAlignment e3DTextVerticalAlignment)
        {
            object[] __Args = new object[] { uIndex, e3DTextHorizontalAlignment, e3DTextVerticalAlignment };
            object __RetVal = CallNative(Reference, "GetTextAlignment", GetTextAlignment57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            e3DTextHorizontalAlignment = (Fac3DTextHorizontalAlignment)__Args[1]; e3DTextVerticalAlignment = (Fac3DTextVerticalAlignment)__Args[2];
            return (bool)__RetVal;
        }

        /// <summary>
        /// The index and flag are boxed in that order, and the call returns nothing.
        /// </summary>
        public virtual unsafe void SetTextVisible(uint uIndex, bool bVisible)
        {
            object[] __Args = new object[] { uIndex, bVisible };
            CallNative(Reference, "SetTextVisible", SetTextVisible58_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Only the index goes in, and the visibility comes back as the unboxed bool result.
        /// </summary>
        public virtual unsafe bool GetTextVisible(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetTextVisible", GetTextVisible59_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// iDirIndex is a signed int, so a value such as -1 is boxed and passed on unchanged. The
        /// text is read back from element 1.
        /// </summary>
        public virtual unsafe void SetGroundMarkText(int iDirIndex, ref string wsGroundMarkText)
        {
            object[] __Args = new object[] { iDirIndex, wsGroundMarkText };
            CallNative(Reference, "SetGroundMarkText", SetGroundMarkText60_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            wsGroundMarkText = (string)__Args[1];
        }

        /// <summary>
        /// The signed index goes in, and the text comes back as the result. A null result casts to
        /// null.
        /// </summary>
        public virtual unsafe string GetGroundMarkText(int iDirIndex)
        {
            object[] __Args = new object[] { iDirIndex };
            object __RetVal = CallNative(Reference, "GetGroundMarkText", GetGroundMarkText61_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// uIndex selects the text slot. This is the only hot-spot getter that passes an argument,
        /// and a null result casts to null.
        /// </summary>
        public virtual unsafe CSmartPtr_C3DHotSpotText_I3DHotSpotText GetSP3DHotSpotText(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetSP3DHotSpotText", GetSP3DHotSpotText62_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DHotSpotText_I3DHotSpotText), "CalteVik::CSmartPtr<CalteVik::C3DHotSpotText,CalteVik::I3DHotSpotText>", __Args);
            return (CSmartPtr_C3DHotSpotText_I3DHotSpotText)__RetVal;
        }
    }
}
