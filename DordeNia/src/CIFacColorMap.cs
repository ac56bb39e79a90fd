/*
 * Exposes a native IFacColorMap object to managed code through the pointer held in Reference. Each
 * public method packs its arguments into an object array and hands five things to CallNative from
 * CWrapperHelper: that pointer, the native method name, the parameter type list from the matching
 * private _Signature method, the current method's reflection info, and the managed and native
 * return types. It then casts the result. A constructor or SetIFReference must set Reference
 * before any call. For ref parameters, values are copied back out of the argument array after the
 * call.
 */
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
        /// Target of every CallNative call in this class; null after the parameterless constructor
        /// until SetIFReference or another constructor supplies a pointer.
        /// </summary>
        public unsafe CalteVik.IFacColorMap *Reference;

        /// <summary>
        /// Constructor of IFacColorMap object.
        /// </summary>
        public unsafe CIFacColorMap()
        {
            bool localSuccess = false;
            try
            {
                this.Reference = null;
                localSuccess = true;
            }
            finally
            {
                // localSuccess stays false only if the try body threw, and in that case the base
                // part is disposed before the exception leaves the constructor.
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
                // IntPtr.Zero converts to a null pointer here, giving the same empty state as the
                // parameterless constructor.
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
                // The pointer is stored as given; the native object itself is not copied.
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
            // Replaces the call target without touching the previous one; every later call goes to
            // the new object.
            this.Reference = Arg;
        }

        /// <summary>
        /// Each _Signature method lists native parameter type names in call order and must match
        /// the count and order of the __Args array built by its public method; an empty list means
        /// no parameters.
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
            // A single char* entry pairs with the managed string pId passed by SetChartId.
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
            // SetLegendTitle's one parameter is described to the native side as a wide standard
            // string rather than char*.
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
            // Two doubles, in the order dMin then dMax as SetPhysicalValueRange puts them in
            // __Args.
            signature.Add("double");
            signature.Add("double");
            return signature;
        }

        private List<String> GetPhysicalValueRange11_Signature()
        {
            List<String> signature = new List<String>();
            // Same two doubles as the setter, because GetPhysicalValueRange also sends dMin and
            // dMax as its arguments.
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

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            // The managed type asks CallNative to build a smart-pointer wrapper, and the native
            // type name describes the value the native method returns.
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe IFacData Data()
        {
            object[] __Args = new object[] { };
            // The concrete wrapper type CIFacData is requested, and the result is handed back as
            // the IFacData interface.
            object __RetVal = CallNative(Reference, "Data", Data1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacData), "CalteVik::IFacData*", __Args);
            return (IFacData)__RetVal;
        }

        public virtual unsafe IFacData2Dim Data2Dim()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "Data2Dim", Data2Dim2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIFacData2Dim), "CalteVik::IFacData2Dim*", __Args);
            return (IFacData2Dim)__RetVal;
        }

        public virtual unsafe bool SetChartId(string pId)
        {
            // The bool result reports what the native SetChartId returned for this id.
            object[] __Args = new object[] { pId };
            object __RetVal = CallNative(Reference, "SetChartId", SetChartId3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetChartId()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetChartId", GetChartId4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetVisible(bool bVisible)
        {
            object[] __Args = new object[] { bVisible };
            // A void return leaves nothing to cast, so the result of CallNative is ignored.
            CallNative(Reference, "SetVisible", SetVisible5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetVisible()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetVisible", GetVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool IsVisible()
        {
            object[] __Args = new object[] { };
            // IsVisible and GetVisible call two separate native methods, even though both return
            // bool and take no arguments.
            object __RetVal = CallNative(Reference, "IsVisible", IsVisible7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetLegendTitle(ref string wsLegendTitle)
        {
            object[] __Args = new object[] { wsLegendTitle };
            CallNative(Reference, "SetLegendTitle", SetLegendTitle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The string is read back from slot 0 after the call, so whatever sits there once
            // CallNative returns reaches the caller through ref.
            wsLegendTitle = (string)__Args[0];
        }

        public virtual unsafe string GetLegendTitle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLegendTitle", GetLegendTitle9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetPhysicalValueRange(double dMin, double dMax)
        {
            object[] __Args = new object[] { dMin, dMax };
            object __RetVal = CallNative(Reference, "SetPhysicalValueRange", SetPhysicalValueRange10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool GetPhysicalValueRange(ref double dMin, ref double dMax)
        {
            // The current dMin and dMax go in as arguments; the caller's values matter only if the
            // native side reads them.
            object[] __Args = new object[] { dMin, dMax };
            object __RetVal = CallNative(Reference, "GetPhysicalValueRange", GetPhysicalValueRange11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Slots 0 and 1 follow the signature order; if CallNative throws, this line never runs
            // and the caller's variables keep their earlier values.
            dMin = (double)__Args[0]; dMax = (double)__Args[1];
            return (bool)__RetVal;
        }

        public virtual unsafe CSmartPtr_CColorMap_IColorMap GetSPColorMap()
        {
            object[] __Args = new object[] { };
            // Returns the color map as a smart-pointer wrapper, not as a raw interface pointer
            // like Data and Data2Dim.
            object __RetVal = CallNative(Reference, "GetSPColorMap", GetSPColorMap12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CColorMap_IColorMap), "CalteVik::CSmartPtr<CalteVik::CColorMap,CalteVik::IColorMap>", __Args);
            return (CSmartPtr_CColorMap_IColorMap)__RetVal;
        }

        public virtual unsafe CSmartPtr_CColorPalette_IColorPalette GetSPColorPalette()
        {
            object[] __Args = new object[] { };
            // Works like GetSPColorMap, but for the color palette smart pointer.
            object __RetVal = CallNative(Reference, "GetSPColorPalette", GetSPColorPalette13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CColorPalette_IColorPalette), "CalteVik::CSmartPtr<CalteVik::CColorPalette,CalteVik::IColorPalette>", __Args);
            return (CSmartPtr_CColorPalette_IColorPalette)__RetVal;
        }
    }
}
