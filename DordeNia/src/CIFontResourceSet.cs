/*
 * Exposes a native font resource set, which behaves as a two-index table of font definitions with
 * a current index pair. Each member is forwarded through CallNative from CWrapperHelper with a
 * list of native parameter type names. Each public method boxes its arguments in signature order,
 * sends them with Reference, the member name and the return types, and casts the result. The Get
 * members that take ref parameters read the updated values back from the argument array after the
 * call.
 */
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
    
        /// <summary>
        /// There is no check, so the stored pointer keeps the exact bits of Arg.
        /// </summary>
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
    
    
        /// <summary>
        /// FontResource takes no parameters, so its list is empty, like BaseObject's.
        /// </summary>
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
    

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CFontResource_IFontResource FontResource()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "FontResource", FontResource1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CFontResource_IFontResource), "CalteVik::CSmartPtr<CalteVik::CFontResource,CalteVik::IFontResource>", __Args);
            return (CSmartPtr_CFontResource_IFontResource)__RetVal;
        }

        /// <summary>
        /// The C# uint parameters rule out negative counts at compile time. SetTableSize(4, 3)
        /// sends {4u, 3u}, matching the two "unsigned int" entries.
        /// </summary>
        public virtual unsafe bool SetTableSize(uint uI0Count, uint uI1Count)
        {
            object[] __Args = new object[] { uI0Count, uI1Count };
            object __RetVal = CallNative(Reference, "SetTableSize", SetTableSize2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// The caller's current counts are sent in and then replaced from slots 0 and 1. The (uint)
        /// unboxing throws InvalidCastException if CallNative leaves a boxed int or another type in
        /// either slot.
        /// </summary>
        public virtual unsafe bool GetTableSize(ref uint uI0Count, ref uint uI1Count)
        {
            object[] __Args = new object[] { uI0Count, uI1Count };
            object __RetVal = CallNative(Reference, "GetTableSize", GetTableSize3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            uI0Count = (uint)__Args[0]; uI1Count = (uint)__Args[1];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Only fontDefinition, in slot 0, is read back. The two indices in slots 1 and 2 are
        /// passed by value and never reassigned.
        /// </summary>
        public virtual unsafe bool SetFontDefinition(ref WFontDefinition fontDefinition, uint uI0, uint uI1)
        {
            object[] __Args = new object[] { fontDefinition, uI0, uI1 };
            object __RetVal = CallNative(Reference, "SetFontDefinition", SetFontDefinition4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            fontDefinition = (WFontDefinition)__Args[0];
            return (bool)__RetVal;
        }

        /// <summary>
        /// Uses the same slot layout as SetFontDefinition. The definition for (uI0, uI1) reaches
        /// the caller only through the slot 0 read-back.
        /// </summary>
        public virtual unsafe bool GetFontDefinition(ref WFontDefinition fontDefinition, uint uI0, uint uI1)
        {
            object[] __Args = new object[] { fontDefinition, uI0, uI1 };
            object __RetVal = CallNative(Reference, "GetFontDefinition", GetFontDefinition5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            fontDefinition = (WFontDefinition)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetCurrentIndex(uint uI0, uint uI1)
        {
            object[] __Args = new object[] { uI0, uI1 };
            object __RetVal = CallNative(Reference, "SetCurrentIndex", SetCurrentIndex6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Both indices are refreshed from the array after the call. If CallNative leaves the slots
        /// unchanged, the caller's values stay the same.
        /// </summary>
        public virtual unsafe bool GetCurrentIndex(ref uint uI0, ref uint uI1)
        {
            object[] __Args = new object[] { uI0, uI1 };
            object __RetVal = CallNative(Reference, "GetCurrentIndex", GetCurrentIndex7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            uI0 = (uint)__Args[0]; uI1 = (uint)__Args[1];
            return (bool)__RetVal;
        }
    }
}
