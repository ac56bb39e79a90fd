using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using System.Security;
using System.Windows.Forms;
using System.Windows.Input;
namespace DordeNia
{
    /// <summary>
    /// The chart display is the rendering core. It
    /// abstracts from the graphic technology it is used on. The rendering itself
    /// is build around atomic visual objects. E.g. summing up the sum of all parts
    /// make a complete chart display. Those objects are known as
    /// RendererObjectViews, or simply views. Views can be arranged in layers. The
    /// chart display manages two kinds of views. Layered Views and standalone
    /// views. Layered view can be added to layer frame. The layer frame restricts
    /// the size of the drawn content. Standalone views can be drawn on a canvas.
    /// The canvas works in two modes: Either it lets the platform determine its
    /// size or it sets the size. In the second case the aspect ratio is lost and
    /// auto aligned to the upper left corner.
    /// Most of the chart display members (for example IView) are implemented
    /// within the chart display and may therefore implement additional interfaces
    /// for convenience handling.
    /// </summary>
    public unsafe class CChartDisplay : CWrapperHelper
    {
        /// <summary>
        /// Native object every member passes to NativeMethods. It stays null when
        /// NativeMethods.@new returns null, and no member below checks it before use.
        /// </summary>
        public global::CalteVik.CChartDisplay* Reference;
        public CChartDisplay() : base()
        {
            // This flag turns true only as the last statement of the try. The finally therefore
            // calls Dispose(true) exactly when something above threw, and the exception still
            // propagates to the caller after Dispose returns.
            bool Disposing = false;

            try
            {

                global::CalteVik.CChartDisplay* NativeReturn;
                global::CalteVik.CChartDisplay* Constructed;


                List<object> __Arguments;
                List<string> __Signature = new List<string>();


                __Arguments = new List<object>();
                List<object> CilInOutParams = new List<object>();

                // The constructor has no arguments, so the argument and signature lists stay
                // empty. ConvertArgs still runs, as it does for every wrapped call.
                ConvertArgs(__Arguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
                // Native creation has two stages: raw memory from @new, then ConstructChartDisplay
                // on that block. The byte count 24 must match the one passed to delete below and
                // to CopyObject in the IntPtr constructor, so change all three together.
                NativeReturn = (global::CalteVik.CChartDisplay*)NativeMethods.@new(24);
                // Succeeded turns true only after ConstructChartDisplay returns normally. A throw
                // from it leaves the flag false.
                bool Succeeded = false;
                try
                {
                    // A null block from @new skips construction and leaves Constructed null.
                    // Reference then ends up null without any exception.
                    Constructed = NativeReturn != null ? NativeMethods.ConstructChartDisplay(NativeReturn) : null;
                    Succeeded = true;
                }
                finally
                {
                    // Frees the raw block only when ConstructChartDisplay threw. Reference is
                    // still unassigned at this point, so the outer Dispose(true) cannot reach the
                    // block and this delete is its only release. After success the block belongs
                    // to Reference and must not be deleted here.
                    if (!Succeeded)
                        NativeMethods.delete(NativeReturn, 24);
                }
                // Reached only after the inner try completed normally, so Reference never points
                // at a block that was just deleted.
                Reference = Constructed;


                // Must stay the last statement of the try. Anything added after it would run
                // without the Dispose-on-failure cover.
                Disposing = true;
            }
            finally
            {
                if (!Disposing)
                    Dispose(true);
            }
        }
        /// <summary>
        /// Wraps an existing native chart display given as a raw pointer. Reference is set to what
        /// CopyObject returns for Arg, not to Arg itself, using the same 24 as the allocating
        /// constructor. If CopyObject throws, Dispose(true) runs and the exception propagates.
        /// </summary>
        public CChartDisplay(IntPtr Arg) : base()
        {
            bool Disposing = false;
            try
            {
                Reference = (global::CalteVik.CChartDisplay*)CopyObject(Arg.ToPointer(), 24);

                Disposing = true;
            }
            finally
            {
                if (!Disposing)
                    Dispose(true);
            }
        }
        /// <summary>
        /// Each of these helpers lists the native parameter type names of one overload in
        /// declaration order, and the numeric suffix keeps overloads apart. The type strings use
        /// the same spelling as those passed to ConvertReturn, for example
        /// "CalteVik::CChartDisplay*".
        /// </summary>
        List<string> CChartDisplay0_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("bool");
            __Signature.Add("CalteVik::CChartDisplay*");
            return __Signature;
        }
        /// <summary>
        /// An empty list stands for a native call without parameters, as with Factory2_Signature
        /// for Factory().
        /// </summary>
        List<string> CChartDisplay1_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        /// <summary>
        /// Retrieves the global factory interface.
        ///  
        ///  This helper method allows access to the global factory instance.
        /// </summary>
        /// <returns>
        /// \ref IFactory on success, null otherwise.
        /// </returns>
        public virtual unsafe IFactory Factory()
        {
            // Every accessor in this class runs the same sequence: ConvertArgs, the native call on
            // Reference, wrapping the raw result in an IntPtr, ConvertReturn, ReConvertArgs, and
            // FreeMemory last. The managed result is built before FreeMemory runs, so keep that
            // order when adding members.
            global::CalteVik.IFactory* NativeResult;
            List<object> __Arguments;
            List<string> __Signature = new List<string>();

            __Arguments = new List<object>();
            List<object> CilInOutParams = new List<object>();

            IntPtr __Result;
            List<object> __InOutArguments = ConvertArgs(__Arguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            // Precondition: Reference must be set. It is passed on without a null check.
            NativeResult = NativeMethods.ChartDisplayFactory(Reference);
            // A null native result becomes IntPtr.Zero, and nothing between here and ConvertReturn
            // checks it.
            __Result = new IntPtr((void*)NativeResult);
            // The type string must name the same native pointer type the call returns. The
            // explicit cast throws InvalidCastException if ConvertReturn yields another non-null
            // type, while a null result passes the cast unchanged.
            CIFactory __RetVal = (CIFactory)ConvertReturn(typeof(CIFactory), "CalteVik::IFactory*", __Result);
            ReConvertArgs(__Arguments, __InOutArguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            // Runs on the success path only. An exception from the native call, ConvertReturn or
            // ReConvertArgs skips it.
            FreeMemory();
            return __RetVal;
        }
        List<string> Factory2_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        /// <summary>
        /// Retrieves the layer frame instance of this CChartDisplay.
        ///  
        ///  <p>Every CChartDisplay has different layers to draw objects in. One of these
        ///  layers is the CILayerFrame. This method provides access to its instance.
        ///  
        ///  <p>Any created CILayerFrame object is connected to a CChartDisplay
        ///  on creation. A CILayerFrame cannot live without a CChartDisplay.
        /// </summary>
        /// <returns>
        /// \refNotNull{CalteVik::ILayerFrame}
        /// </returns>
        public virtual unsafe ILayerFrame LayerFrame()
        {
            // Same sequence as Factory(). The summary promises a non-null layer frame, but this
            // wrapper adds no check of its own, so whatever the native call returns goes straight
            // into ConvertReturn.
            global::CalteVik.ILayerFrame* NativeResult;
            List<object> __Arguments;
            List<string> __Signature = new List<string>();

            __Arguments = new List<object>();
            List<object> CilInOutParams = new List<object>();

            IntPtr __Result;
            List<object> __InOutArguments = ConvertArgs(__Arguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            NativeResult = NativeMethods.ChartDisplayLayerFrame(Reference);
            __Result = new IntPtr((void*)NativeResult);
            CILayerFrame __RetVal = (CILayerFrame)ConvertReturn(typeof(CILayerFrame), "CalteVik::ILayerFrame*", __Result);
            ReConvertArgs(__Arguments, __InOutArguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            FreeMemory();
            return __RetVal;
        }
        List<string> LayerFrame3_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> FindObject4_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> GetOrCreateObject5_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> IsValidObject6_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> GetAllObjectIds7_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::vector<char const *,std::allocator<char const *> >");
            return __Signature;
        }
        List<string> GetFilteredObjectIds8_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::IObjectManagement::FilterMethod");
            __Signature.Add("std::vector<char const *,std::allocator<char const *> >");
            return __Signature;
        }
        /// <summary>
        /// Retrieves the cds object manager instance of this CChartDisplay
        ///  
        ///  The Objectmanager administrates the alive CDS objects which can be further modified.
        ///  
        ///  <p> Every CChartDisplay owns an Objectmanager that organizes CDS objects.
        ///  
        ///  \since 2011.11.17
        /// </summary>
        /// <returns>
        /// \refNotNull{CalteVik::IObjectManagement}
        /// </returns>
        public virtual unsafe IObjectManagement ObjectManager()
        {
            // Same sequence as Factory(), returning the object manager owned by this chart
            // display.
            global::CalteVik.IObjectManagement* NativeResult;
            List<object> __Arguments;
            List<string> __Signature = new List<string>();

            __Arguments = new List<object>();
            List<object> CilInOutParams = new List<object>();

            IntPtr __Result;
            List<object> __InOutArguments = ConvertArgs(__Arguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            NativeResult = NativeMethods.ChartDisplayObjectManager(Reference);
            __Result = new IntPtr((void*)NativeResult);
            CIObjectManagement __RetVal = (CIObjectManagement)ConvertReturn(typeof(CIObjectManagement), "CalteVik::IObjectManagement*", __Result);
            ReConvertArgs(__Arguments, __InOutArguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            FreeMemory();
            return __RetVal;
        }
        List<string> ObjectManager9_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> Update10_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> AddRenderer11_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::IRenderer*");
            return __Signature;
        }
        List<string> RemoveRenderer12_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> SwitchRenderer13_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("CalteVik::IRenderer*");
            return __Signature;
        }
        List<string> GetAllRendererIds14_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::vector<char const *,std::allocator<char const *> >");
            return __Signature;
        }
        List<string> SetErrorCallback15_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IErrorCallback*");
            return __Signature;
        }
        List<string> Export16_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::CRect<int>");
            __Signature.Add("bool");
            return __Signature;
        }
        List<string> Export17_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> ExportSymbol18_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("unsigned int");
            __Signature.Add("unsigned int");
            __Signature.Add("char*");
            __Signature.Add("CalteVik::CExportSettings*");
            __Signature.Add("std::vector<char,std::allocator<char> >");
            return __Signature;
        }
        List<string> SetExportPainterManagement19_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IPainterManagement*");
            __Signature.Add("bool");
            __Signature.Add("int");
            __Signature.Add("bool");
            return __Signature;
        }
        /// <summary>
        /// Get the Painter Management set for the render process.
        ///  
        ///  This is used to abstract the export rendering from the current used rendering
        ///  technique.
        ///  
        ///  \see IChartDisplay::setExportPainterManagement
        /// </summary>
        /// <returns>
        /// The current set painter management.
        /// </returns>
        public virtual unsafe IPainterManagement GetExportPainterManagement()
        {
            // Returns the painter management the native side currently holds. The matching
            // setter's native parameters appear in SetExportPainterManagement19_Signature: a
            // painter management pointer, bool, int and bool.
            global::CalteVik.IPainterManagement* NativeResult;
            List<object> __Arguments;
            List<string> __Signature = new List<string>();

            __Arguments = new List<object>();
            List<object> CilInOutParams = new List<object>();

            IntPtr __Result;
            List<object> __InOutArguments = ConvertArgs(__Arguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            NativeResult = NativeMethods.ChartDisplayGetExportPainterManagement(Reference);
            __Result = new IntPtr((void*)NativeResult);
            CIPainterManagement __RetVal = (CIPainterManagement)ConvertReturn(typeof(CIPainterManagement), "CalteVik::IPainterManagement*", __Result);
            ReConvertArgs(__Arguments, __InOutArguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            FreeMemory();
            return __RetVal;
        }
        List<string> GetExportPainterManagement20_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> SetFreezeBufferLayers21_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("bool");
            return __Signature;
        }
        List<string> SetDefaultRenderer22_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            return __Signature;
        }
        List<string> SetCustomResolution23_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("int");
            __Signature.Add("bool");
            return __Signature;
        }
        /// <summary>
        /// Lists the same parameter types as SetCustomResolution23_Signature, an int and a bool.
        /// </summary>
        List<string> GetCustomResolution24_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("int");
            __Signature.Add("bool");
            return __Signature;
        }
        /// <summary>
        /// Gets the ID of the current default renderer.
        ///  
        ///  Gets the ID of the current default renderer.
        ///  The renderer will be used to draw an object that was added without a dedicated renderer.
        ///  Additional renderers can be added by calling AddRenderer.
        ///  
        ///  <b>PlatformException</b>
        ///  Cannot find a renderer that is not a shadow or bounding renderer.
        ///  
        ///  <b>InvalidOperationException</b>
        ///  Cannot return a renderers id after the chart display got destructed.
        ///  
        ///  <p>\since 2012.18
        /// </summary>
        /// <returns>
        /// The ID of the current default renderer.
        /// </returns>
        public virtual unsafe string GetDefaultRenderer()
        {
            // The native result is a char pointer rather than an interface pointer. ConvertReturn
            // turns it into a managed String using the "char*" type name, and that String exists
            // before FreeMemory runs.
            sbyte* NativeResult;
            List<object> __Arguments;
            List<string> __Signature = new List<string>();

            __Arguments = new List<object>();
            List<object> CilInOutParams = new List<object>();

            IntPtr __Result;
            List<object> __InOutArguments = ConvertArgs(__Arguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            NativeResult = NativeMethods.ChartDisplayGetDefaultRenderer(Reference);
            __Result = new IntPtr((void*)NativeResult);
            String __RetVal = (String)ConvertReturn(typeof(String), "char*", __Result);
            ReConvertArgs(__Arguments, __InOutArguments, System.Reflection.MethodInfo.GetCurrentMethod(), __Signature);
            FreeMemory();
            return __RetVal;
        }
        List<string> GetDefaultRenderer25_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> CreateFromXml26_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            return __Signature;
        }
        List<string> AddFromXml27_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            __Signature.Add("bool");
            return __Signature;
        }
        List<string> AddFromXmlWithReplaceList28_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            __Signature.Add("std::map<std::basic_string<char,std::char_traits<char>,std::allocator<char> >,std::basic_string<char,std::char_traits<char>,std::allocator<char> >,std::less<std::basic_string<char,std::char_traits<char>,std::allocator<char> > >,std::allocator<std::pair<std::basic_string<char,std::char_traits<char>,std::allocator<char> > const ,std::basic_string<char,std::char_traits<char>,std::allocator<char> > > > >");
            __Signature.Add("bool");
            return __Signature;
        }
        List<string> CloneObject29_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("char*");
            __Signature.Add("CalteVik::IBaseObject::BaseCloneOptions");
            return __Signature;
        }
        List<string> SaveToXml30_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            return __Signature;
        }
        List<string> SaveToXmlFiltered31_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::basic_string<char,std::char_traits<char>,std::allocator<char> >");
            __Signature.Add("std::set<char const *,CalteVik::CBaseObject::ConstCharComparator,std::allocator<char const *> >");
            return __Signature;
        }
        List<string> RegisterForEvents32_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IInputDeviceEventHandling*");
            __Signature.Add("CalteVik::CChartDisplay::InputEvent");
            return __Signature;
        }
        List<string> UnregisterFromEvents33_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IInputDeviceEventHandling*");
            return __Signature;
        }
        List<string> MouseEvent34_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IInputDeviceEventHandling::MouseEventType");
            __Signature.Add("CalteVik::CPoint<float>");
            __Signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
            return __Signature;
        }
        List<string> WheelEvent35_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("float");
            __Signature.Add("bool");
            __Signature.Add("CalteVik::CPoint<float>");
            __Signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
            return __Signature;
        }
        List<string> KeyEvent36_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IInputDeviceEventHandling::KeyboardEvent");
            __Signature.Add("CalteVik::IInputDeviceEventHandling::Key");
            __Signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
            return __Signature;
        }
        List<string> PinchGestureEvent37_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::IInputDeviceEventHandling::GestureState");
            __Signature.Add("CalteVik::CPoint<float>");
            __Signature.Add("float");
            __Signature.Add("float");
            __Signature.Add("CalteVik::IInputDeviceEventHandling::ModifierKey");
            return __Signature;
        }
        List<string> UpdatePainting38_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> SetPerformanceDisplay39_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("CalteVik::CChartDisplay::PerformanceDisplay");
            __Signature.Add("CalteVik::IBlitter*");
            return __Signature;
        }
        List<string> SetLanguage40_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("char*");
            __Signature.Add("wchar");
            __Signature.Add("wchar");
            return __Signature;
        }
        List<string> SetUseSSE241_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("bool");
            return __Signature;
        }
        List<string> GetUseSSE242_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        List<string> GetWindowName43_Signature()
        {
            List<string> __Signature = new List<string>();
            __Signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
            __Signature.Add("CalteVik::CRect<int>");
            return __Signature;
        }
        List<string> GetClass44_Signature()
        {
            List<string> __Signature = new List<string>();
            return __Signature;
        }
        /// <summary>
        /// The object with the id pId, as a smart pointer that is empty when there is none.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject FindObject(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "FindObject", FindObject4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// The object with the id pId; when there is none, a new object of the class pClassName.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject GetOrCreateObject(string pClassName, string pId)
        {
            object[] __Args = new object[] { pClassName, pId };
            object __RetVal = CallNative(Reference, "GetOrCreateObject", GetOrCreateObject5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe bool IsValidObject(string pId)
        {
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "IsValidObject", IsValidObject6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Fills objectIdVector with the ids of all objects of this chart display.
        /// </summary>
        public virtual unsafe void GetAllObjectIds(ref List<string> objectIdVector)
        {
            object[] __Args = new object[] { objectIdVector };
            CallNative(Reference, "GetAllObjectIds", GetAllObjectIds7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            objectIdVector = (List<string>)__Args[0];
        }

        public virtual unsafe void GetFilteredObjectIds(string pFilterString, FilterMethod eFilterMethod, ref List<string> objectIdVector)
        {
            object[] __Args = new object[] { pFilterString, eFilterMethod, objectIdVector };
            CallNative(Reference, "GetFilteredObjectIds", GetFilteredObjectIds8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            objectIdVector = (List<string>)__Args[2];
        }

        public virtual unsafe void Update()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "Update", Update10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void UpdatePainting()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "UpdatePainting", UpdatePainting38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe string GetClass()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetClass", GetClass44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }
    }
}
