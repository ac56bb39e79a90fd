/*
 * Exposes a native hot-spot symbol object to .NET by sending each interface member through
 * CallNative, which is inherited from CWrapperHelper. Each public method boxes its arguments into
 * an object array in parameter order. It pairs that array with the list of native parameter type
 * names built by the matching private *_Signature method, then passes Reference, the native member
 * name, the current MethodInfo, the expected managed type and the native return type name. The
 * object that comes back is cast to the declared return type. Reference is the only field, and
 * every call reads it at the moment the call is made.
 */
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
    
        /// <summary>
        /// Runs the same ok/finally guard as the other two constructors. Dispose(true) is reached
        /// only if the try body throws, and the exception then keeps propagating to the caller
        /// because a finally block does not swallow it.
        /// </summary>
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
    
        /// <summary>
        /// No validation is done. Any address stored here is later handed unchanged to CallNative
        /// by every member, so the caller decides whether the address is usable.
        /// </summary>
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
    
        /// <summary>
        /// Stores Arg as given, so two wrappers built from the same pointer both reach the same
        /// native object.
        /// </summary>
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
            // Later calls go to the new pointer because each member reads Reference when it runs.
            // Calls already in progress keep the value they read.
            Reference = Arg;
        }
    

    
        /// <summary>
        /// Each *_Signature method builds a new list on every call. A list that CallNative receives
        /// is never shared with a later call.
        /// </summary>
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
    
    
        /// <summary>
        /// The single char* entry lines up with the one string boxed into __Args by
        /// SetSymbolResource. Adding a parameter means adding it in the same position in both
        /// places.
        /// </summary>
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
    
    
        /// <summary>
        /// The enum scope here is I3DProjection, unlike the I3DHotSpotSymbol scope used by
        /// RotationMode. The string must keep that scope when it is edited.
        /// </summary>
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
    
    
        /// <summary>
        /// The setter lists the full wide-string template name. The matching GetTokenText call
        /// passes "char*" as its return type name instead.
        /// </summary>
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
    
    
        /// <summary>
        /// The index is the only entry, and it is passed in __Args slot 0 by GetOutsideBehaviour.
        /// </summary>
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
    
    
        /// <summary>
        /// A plain native int, so the full signed 32-bit range can be passed, including negative
        /// values.
        /// </summary>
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
    

        /// <summary>
        /// The arguments array is empty, matching the empty BaseObject0 list. The result is a
        /// reference-type cast, so a null from CallNative comes back as null, while an object of
        /// another type throws InvalidCastException here.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// Same flow as BaseObject. Only the member name, the signature list and the smart-pointer
        /// type names differ.
        /// </summary>
        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        /// <summary>
        /// pResourceId is boxed as given, so a null string reaches CallNative as a null slot. The
        /// (bool) unboxing throws NullReferenceException if CallNative returns null, and
        /// InvalidCastException if it returns a boxed value of another type.
        /// </summary>
        public virtual unsafe bool SetSymbolResource(string pResourceId)
        {
            object[] __Args = new object[] { pResourceId };
            object __RetVal = CallNative(Reference, "SetSymbolResource", SetSymbolResource2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Casting to string lets a null result through unchanged. No conversion is done here
        /// beyond the cast.
        /// </summary>
        public virtual unsafe string GetSymbolResource()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSymbolResource", GetSymbolResource3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetLineStyle", SetLineStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetLineStyle", GetLineStyle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetFillStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetFillStyle", SetFillStyle6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// For a void member, typeof(void) and "void" are passed, and any value CallNative returns
        /// is discarded.
        /// </summary>
        public virtual unsafe void SetRotationMode(RotationMode eRotationMode)
        {
            object[] __Args = new object[] { eRotationMode };
            CallNative(Reference, "SetRotationMode", SetRotationMode8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The unboxing cast expects a boxed RotationMode, or a value of its underlying type, to
        /// come back from CallNative.
        /// </summary>
        public virtual unsafe RotationMode GetRotationMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetRotationMode", GetRotationMode9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(RotationMode), "CalteVik::I3DHotSpotSymbol::RotationMode", __Args);
            return (RotationMode)__RetVal;
        }

        public virtual unsafe void SetDefaultPlane(DefaultPlane eDefaultPlane)
        {
            object[] __Args = new object[] { eDefaultPlane };
            CallNative(Reference, "SetDefaultPlane", SetDefaultPlane10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe DefaultPlane GetDefaultPlane()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDefaultPlane", GetDefaultPlane11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DefaultPlane), "CalteVik::I3DProjection::DefaultPlane", __Args);
            return (DefaultPlane)__RetVal;
        }

        /// <summary>
        /// After the call, TokenText is reassigned from __Args[0]. The caller's variable ends up
        /// holding whatever CallNative left in that slot, and that is the original string if the
        /// slot was not changed.
        /// </summary>
        public virtual unsafe bool SetTokenText(ref string TokenText)
        {
            object[] __Args = new object[] { TokenText };
            object __RetVal = CallNative(Reference, "SetTokenText", SetTokenText12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            TokenText = (string)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTokenText()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTokenText", GetTokenText13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetTokenFont(string pFontId)
        {
            object[] __Args = new object[] { pFontId };
            object __RetVal = CallNative(Reference, "SetTokenFont", SetTokenFont14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTokenFont()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTokenFont", GetTokenFont15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetTokenStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetTokenStyle", SetTokenStyle16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTokenStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTokenStyle", GetTokenStyle17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Arguments go in signature order, index first. SetOutsideBehaviour(2, mode) builds __Args
        /// {2, mode}, which lines up with "int" and then the OutsideBehaviour3D entry. Swapping the
        /// array order without swapping the list would pair each value with the wrong type name.
        /// </summary>
        public virtual unsafe bool SetOutsideBehaviour(int iIndex, OutsideBehaviour3D eOutsideBehaviour)
        {
            object[] __Args = new object[] { iIndex, eOutsideBehaviour };
            object __RetVal = CallNative(Reference, "SetOutsideBehaviour", SetOutsideBehaviour18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// iIndex is passed without a range check on the managed side, so any int, including a
        /// negative one, reaches the native member.
        /// </summary>
        public virtual unsafe OutsideBehaviour3D GetOutsideBehaviour(int iIndex)
        {
            object[] __Args = new object[] { iIndex };
            object __RetVal = CallNative(Reference, "GetOutsideBehaviour", GetOutsideBehaviour19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(OutsideBehaviour3D), "CalteVik::I3DHotSpotSymbol::OutsideBehaviour3D", __Args);
            return (OutsideBehaviour3D)__RetVal;
        }

        public virtual unsafe void SetSymbolAlignment(SymbolAlignment eAlignment)
        {
            object[] __Args = new object[] { eAlignment };
            CallNative(Reference, "SetSymbolAlignment", SetSymbolAlignment20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe SymbolAlignment GetSymbolAlignment()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSymbolAlignment", GetSymbolAlignment21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SymbolAlignment), "CalteVik::I3DHotSpotSymbol::SymbolAlignment", __Args);
            return (SymbolAlignment)__RetVal;
        }

        public virtual unsafe void SetAlignmentCoordinateType(CoordinateType eCoordinateType)
        {
            object[] __Args = new object[] { eCoordinateType };
            CallNative(Reference, "SetAlignmentCoordinateType", SetAlignmentCoordinateType22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe CoordinateType GetAlignmentCoordinateType()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAlignmentCoordinateType", GetAlignmentCoordinateType23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CoordinateType), "CalteVik::ICoreTypes::CoordinateType", __Args);
            return (CoordinateType)__RetVal;
        }

        /// <summary>
        /// The return value is whatever boolean CallNative reports. No managed check limits
        /// iUncoverFactor.
        /// </summary>
        public virtual unsafe bool SetUncoverFactor(int iUncoverFactor)
        {
            object[] __Args = new object[] { iUncoverFactor };
            object __RetVal = CallNative(Reference, "SetUncoverFactor", SetUncoverFactor24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe int GetUncoverFactor()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUncoverFactor", GetUncoverFactor25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// The single bool is boxed into slot 0, matching the lone "bool" entry in SetReflection26.
        /// </summary>
        public virtual unsafe void SetReflection(bool bReflection)
        {
            object[] __Args = new object[] { bReflection };
            CallNative(Reference, "SetReflection", SetReflection26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetReflection()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetReflection", GetReflection27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Returns nothing. Whether the id took effect can only be seen through GetHitId.
        /// </summary>
        public virtual unsafe void SetHitId(int iHitId)
        {
            object[] __Args = new object[] { iHitId };
            CallNative(Reference, "SetHitId", SetHitId28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The (int) unboxing needs a boxed int. A boxed value of another integer type throws
        /// InvalidCastException even when its number would fit.
        /// </summary>
        public virtual unsafe int GetHitId()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetHitId", GetHitId29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }
    }
}
