/*
 * Gives managed code access to a native hotspot annotation by passing its getters and setters
 * through CallNative from CWrapperHelper, using the single stored Reference. A public method boxes
 * its arguments into an object array, takes the native parameter types from the matching
 * *_Signature list, and passes its own MethodInfo plus the managed and native return types.
 * Results come back through a direct cast, and ref parameters are read back from the array after
 * the call. Three methods return smart-pointer objects for related native objects; the rest form
 * get/set pairs for styles, sizes, placement and flags.
 */
using DordeNia;
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
namespace DordeNia
    {
    /// <summary>
    /// Wraps a pointer to a native hotspot annotation. The wrapper only stores the pointer it is
    /// given and never allocates or copies the native object here.
    /// </summary>
    public class CIHotSpotAnnotation : CWrapperHelper, IHotSpotAnnotation
        {
        /// <summary>
        /// The native annotation that the forwarding methods pass to CallNative. Being public, it
        /// can be rebound from outside as well as through SetIFReference.
        /// </summary>
        public unsafe CalteVik.IHotSpotAnnotation* Reference;
        /// <summary>
        /// Creates an unbound wrapper whose Reference stays null until SetIFReference supplies a
        /// native object.
        /// </summary>
        public unsafe CIHotSpotAnnotation()
            {
            // The success flag lets the finally block dispose a half-built wrapper if anything in
            // the try throws. Only then does Dispose(true) run.
            bool success = false;
            try
                {
                Reference = null;
                success = true;
                }
            finally
                {
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        /// <summary>
        /// Reinterprets the address held by Arg as a native annotation pointer. Arg is not checked,
        /// so IntPtr.Zero yields a null Reference.
        /// </summary>
        public unsafe CIHotSpotAnnotation(IntPtr Arg)
            {
            bool success = false;
            try
                {
                // ToPointer reinterprets the address without reading the native object behind it.
                Reference = (CalteVik.IHotSpotAnnotation*)Arg.ToPointer();
                success = true;
                }
            finally
                {
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        /// <summary>
        /// Takes the native pointer as it is, without copying it.
        /// </summary>
        public unsafe CIHotSpotAnnotation(CalteVik.IHotSpotAnnotation* Arg)
            {
            bool success = false;
            try
                {
                // The caller's pointer is kept as is, so both sides address the same annotation.
                Reference = Arg;
                success = true;
                }
            finally
                {
                if (!success)
                    {
                    Dispose(true);
                    }
                }
            }
        /// <summary>
        /// Rebinds this wrapper to another native annotation. The previous pointer is overwritten
        /// and not released.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IHotSpotAnnotation* Arg)
            {
            // A null Arg returns the wrapper to the unbound state the parameterless constructor
            // creates.
            Reference = Arg;
            }
        /// <summary>
        /// Each *_Signature method lists the native parameter types of one call, in call order. The
        /// numeric suffix numbers the calls in sequence, and an empty list means the call takes no
        /// arguments.
        /// </summary>
        List<String> BaseObject0_Signature()
            {
            // BaseObject, ContextGroup and HotSpotText send nothing; each result arrives only as
            // CallNative's return value, typed by the CSmartPtr text passed there.
            List<String> args = new List<String>();
            return args;
            }
        List<String> ContextGroup1_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        List<String> HotSpotText2_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        List<String> SetTextRectLineStyle3_Signature()
            {
            List<String> args = new List<String>();
            // Style setters take the style as a native char string, so the managed string must be
            // converted before the call.
            args.Add("char*");
            return args;
            }
        /// <summary>
        /// Style getters send nothing; the "char*" text is passed as the native return type
        /// instead, with string as the managed type.
        /// </summary>
        List<String> GetTextRectLineStyle4_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        List<String> SetTextRectFillStyle5_Signature()
            {
            List<String> args = new List<String>();
            args.Add("char*");
            return args;
            }
        /// <summary>
        /// Same empty shape as GetTextRectLineStyle4.
        /// </summary>
        List<String> GetTextRectFillStyle6_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Padding takes four CQuantity values. GetPadding8 lists the same four, so its values come
        /// back through its parameters rather than as a return value.
        /// </summary>
        List<String> SetPadding7_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::CQuantity");
            args.Add("CalteVik::CQuantity");
            args.Add("CalteVik::CQuantity");
            args.Add("CalteVik::CQuantity");
            return args;
            }
        List<String> GetPadding8_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::CQuantity");
            args.Add("CalteVik::CQuantity");
            args.Add("CalteVik::CQuantity");
            args.Add("CalteVik::CQuantity");
            return args;
            }
        List<String> SetTextRectEdges9_Signature()
            {
            List<String> args = new List<String>();
            // The edges are passed as a single unsigned short rather than as separate flags.
            args.Add("unsigned short");
            return args;
            }
        /// <summary>
        /// Empty; the edges value returns as an unsigned short result.
        /// </summary>
        List<String> GetTextRectEdges10_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// A nested enum type under IHotSpotAnnotation, written with the same qualified text that
        /// GetDistanceDirection passes as its native return type.
        /// </summary>
        List<String> SetDistanceDirection11_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::IHotSpotAnnotation::AnnotationDistanceDirection");
            return args;
            }
        List<String> GetDistanceDirection12_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Same nested-enum form as SetDistanceDirection11.
        /// </summary>
        List<String> SetPreferredSide13_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::IHotSpotAnnotation::AnnotationPreferredSide");
            return args;
            }
        List<String> GetPreferredSide14_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// One CQuantity; the getter list GetAddDistanceSpace16 is empty, and its method names
        /// CQuantity as the return type instead.
        /// </summary>
        List<String> SetAddDistanceSpace15_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::CQuantity");
            return args;
            }
        List<String> GetAddDistanceSpace16_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Another char* style setter, shaped like SetTextRectLineStyle3.
        /// </summary>
        List<String> SetArrowLineStyle17_Signature()
            {
            List<String> args = new List<String>();
            args.Add("char*");
            return args;
            }
        List<String> GetArrowLineStyle18_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Nested enum, like SetDistanceDirection11.
        /// </summary>
        List<String> SetArrowForm19_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::IHotSpotAnnotation::AnnotationArrowForm");
            return args;
            }
        List<String> GetArrowForm20_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// A single CQuantity, like SetAddDistanceSpace15.
        /// </summary>
        List<String> SetArrowSize21_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::CQuantity");
            return args;
            }
        List<String> GetArrowSize22_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// A single CQuantity, like SetArrowSize21.
        /// </summary>
        List<String> SetArrowPosTolerance23_Signature()
            {
            List<String> args = new List<String>();
            args.Add("CalteVik::CQuantity");
            return args;
            }
        List<String> GetArrowPosTolerance24_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        List<String> SetAnchorRange25_Signature()
            {
            List<String> args = new List<String>();
            // The anchor range is one CRect<float>, not four separate coordinates.
            args.Add("CalteVik::CRect<float>");
            return args;
            }
        List<String> GetAnchorRange26_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// One bool flag; GetAvoidPointInTextRect28 below is empty and returns the flag as the
        /// call's result.
        /// </summary>
        List<String> SetAvoidPointInTextRect27_Signature()
            {
            List<String> args = new List<String>();
            args.Add("bool");
            return args;
            }
        List<String> GetAvoidPointInTextRect28_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Another char* style setter.
        /// </summary>
        List<String> SetAdditionalLineStyle29_Signature()
            {
            List<String> args = new List<String>();
            args.Add("char*");
            return args;
            }
        List<String> GetAdditionalLineStyle30_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
        /// <summary>
        /// Another char* style setter; its getter list below is empty.
        /// </summary>
        List<String> SetInnerDistanceLineStyle31_Signature()
            {
            List<String> args = new List<String>();
            args.Add("char*");
            return args;
            }
        List<String> GetInnerDistanceLineStyle32_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }

        /// <summary>
        /// No arguments are sent; the native return text names a CSmartPtr template, and the cast
        /// throws InvalidCastException if CallNative returns an object of a different type.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// Same shape as BaseObject, with the ContextGroup smart-pointer type as both managed and
        /// native return type.
        /// </summary>
        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        /// <summary>
        /// Same shape as BaseObject, with the HotSpotText smart-pointer type.
        /// </summary>
        public virtual unsafe CSmartPtr_CHotSpotText_IHotSpotText HotSpotText()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "HotSpotText", HotSpotText2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CHotSpotText_IHotSpotText), "CalteVik::CSmartPtr<CalteVik::CHotSpotText,CalteVik::IHotSpotText>", __Args);
            return (CSmartPtr_CHotSpotText_IHotSpotText)__RetVal;
        }

        /// <summary>
        /// pStyleId goes into __Args as a managed string; the bool result of the native setter is
        /// returned as-is.
        /// </summary>
        public virtual unsafe bool SetTextRectLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetTextRectLineStyle", SetTextRectLineStyle3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Casting object to string lets a null result pass through as null instead of throwing.
        /// </summary>
        public virtual unsafe string GetTextRectLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextRectLineStyle", GetTextRectLineStyle4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Same shape as SetTextRectLineStyle, with the fill-style native name.
        /// </summary>
        public virtual unsafe bool SetTextRectFillStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetTextRectFillStyle", SetTextRectFillStyle5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same shape as GetTextRectLineStyle; a null result comes back as null.
        /// </summary>
        public virtual unsafe string GetTextRectFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextRectFillStyle", GetTextRectFillStyle6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Even this setter takes all four quantities by ref and copies each back from its __Args
        /// slot after the call, in the order left, top, right, bottom that the signature list uses.
        /// </summary>
        public virtual unsafe void SetPadding(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "SetPadding", SetPadding7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        /// <summary>
        /// The current values of the four refs are sent in, then each is overwritten from its array
        /// slot, so the caller must pass assigned variables even though it only reads results.
        /// </summary>
        public virtual unsafe void GetPadding(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
        {
            object[] __Args = new object[] { left, top, right, bottom };
            CallNative(Reference, "GetPadding", GetPadding8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
        }

        /// <summary>
        /// The parameter is System.ValueType, so any boxed value type compiles here; the signature
        /// asks for "unsigned short", and turning the boxed value into that form is left to
        /// CallNative.
        /// </summary>
        public virtual unsafe void SetTextRectEdges(System.ValueType uTextRectEdges)
        {
            object[] __Args = new object[] { uTextRectEdges };
            CallNative(Reference, "SetTextRectEdges", SetTextRectEdges9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// typeof(ushort) is requested, but the declared return is System.ValueType, so the boxed
        /// value is returned without unboxing; a caller needs a cast such as (ushort) to read the
        /// number.
        /// </summary>
        public virtual unsafe System.ValueType GetTextRectEdges()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextRectEdges", GetTextRectEdges10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ushort), "unsigned short", __Args);
            return (System.ValueType)__RetVal;
        }

        /// <summary>
        /// The managed enum is boxed into __Args; its native form is the nested enum named in
        /// SetDistanceDirection11_Signature.
        /// </summary>
        public virtual unsafe void SetDistanceDirection(AnnotationDistanceDirection eDistanceDirection)
        {
            object[] __Args = new object[] { eDistanceDirection };
            CallNative(Reference, "SetDistanceDirection", SetDistanceDirection11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxed straight to AnnotationDistanceDirection.
        /// </summary>
        public virtual unsafe AnnotationDistanceDirection GetDistanceDirection()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDistanceDirection", GetDistanceDirection12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AnnotationDistanceDirection), "CalteVik::IHotSpotAnnotation::AnnotationDistanceDirection", __Args);
            return (AnnotationDistanceDirection)__RetVal;
        }

        /// <summary>
        /// The managed enum is boxed into __Args against the nested native enum named in
        /// SetPreferredSide13_Signature.
        /// </summary>
        public virtual unsafe void SetPreferredSide(AnnotationPreferredSide ePreferredSide)
        {
            object[] __Args = new object[] { ePreferredSide };
            CallNative(Reference, "SetPreferredSide", SetPreferredSide13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxed straight to AnnotationPreferredSide.
        /// </summary>
        public virtual unsafe AnnotationPreferredSide GetPreferredSide()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetPreferredSide", GetPreferredSide14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AnnotationPreferredSide), "CalteVik::IHotSpotAnnotation::AnnotationPreferredSide", __Args);
            return (AnnotationPreferredSide)__RetVal;
        }

        /// <summary>
        /// qAddSpace is ref and copied back from slot 0, so this setter also replaces the caller's
        /// value with whatever CallNative leaves there.
        /// </summary>
        public virtual unsafe void SetAddDistanceSpace(ref CQuantity qAddSpace)
        {
            object[] __Args = new object[] { qAddSpace };
            CallNative(Reference, "SetAddDistanceSpace", SetAddDistanceSpace15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            qAddSpace = (CQuantity)__Args[0];
        }

        /// <summary>
        /// Returns CallNative's result through a direct cast to CQuantity.
        /// </summary>
        public virtual unsafe CQuantity GetAddDistanceSpace()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAddDistanceSpace", GetAddDistanceSpace16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        /// <summary>
        /// Same shape as the other char* style setters; the bool result is returned unchanged.
        /// </summary>
        public virtual unsafe bool SetArrowLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetArrowLineStyle", SetArrowLineStyle17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Arrow style read back as a string, null passing through as null.
        /// </summary>
        public virtual unsafe string GetArrowLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetArrowLineStyle", GetArrowLineStyle18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// The managed arrow-form enum is boxed and matched to the nested native enum in
        /// SetArrowForm19_Signature.
        /// </summary>
        public virtual unsafe void SetArrowForm(AnnotationArrowForm eArrowForm)
        {
            object[] __Args = new object[] { eArrowForm };
            CallNative(Reference, "SetArrowForm", SetArrowForm19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxed straight to AnnotationArrowForm.
        /// </summary>
        public virtual unsafe AnnotationArrowForm GetArrowForm()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetArrowForm", GetArrowForm20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AnnotationArrowForm), "CalteVik::IHotSpotAnnotation::AnnotationArrowForm", __Args);
            return (AnnotationArrowForm)__RetVal;
        }

        /// <summary>
        /// qArrowSize is ref and copied back from slot 0 after the call, like SetAddDistanceSpace.
        /// </summary>
        public virtual unsafe void SetArrowSize(ref CQuantity qArrowSize)
        {
            object[] __Args = new object[] { qArrowSize };
            CallNative(Reference, "SetArrowSize", SetArrowSize21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            qArrowSize = (CQuantity)__Args[0];
        }

        /// <summary>
        /// Returns CallNative's result through a direct cast to CQuantity.
        /// </summary>
        public virtual unsafe CQuantity GetArrowSize()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetArrowSize", GetArrowSize22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        /// <summary>
        /// qArrowPosTolerance is ref and read back from slot 0 after the call.
        /// </summary>
        public virtual unsafe void SetArrowPosTolerance(ref CQuantity qArrowPosTolerance)
        {
            object[] __Args = new object[] { qArrowPosTolerance };
            CallNative(Reference, "SetArrowPosTolerance", SetArrowPosTolerance23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            qArrowPosTolerance = (CQuantity)__Args[0];
        }

        /// <summary>
        /// Direct cast of CallNative's result to CQuantity.
        /// </summary>
        public virtual unsafe CQuantity GetArrowPosTolerance()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetArrowPosTolerance", GetArrowPosTolerance24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
            return (CQuantity)__RetVal;
        }

        /// <summary>
        /// rRange is ref and read back from slot 0; the managed CRect_float pairs with the native
        /// CRect&lt;float&gt; named in the signature.
        /// </summary>
        public virtual unsafe void SetAnchorRange(ref CRect_float rRange)
        {
            object[] __Args = new object[] { rRange };
            CallNative(Reference, "SetAnchorRange", SetAnchorRange25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            rRange = (CRect_float)__Args[0];
        }

        /// <summary>
        /// The native return text is CRect&lt;float&gt;, and the result is cast to CRect_float.
        /// </summary>
        public virtual unsafe CRect_float GetAnchorRange()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAnchorRange", GetAnchorRange26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CRect_float), "CalteVik::CRect<float>", __Args);
            return (CRect_float)__RetVal;
        }

        /// <summary>
        /// One bool flag boxed into __Args; nothing is returned.
        /// </summary>
        public virtual unsafe void SetAvoidPointInTextRect(bool bAvoidPointInTextRect)
        {
            object[] __Args = new object[] { bAvoidPointInTextRect };
            CallNative(Reference, "SetAvoidPointInTextRect", SetAvoidPointInTextRect27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxed as bool; a null result would throw NullReferenceException.
        /// </summary>
        public virtual unsafe bool GetAvoidPointInTextRect()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAvoidPointInTextRect", GetAvoidPointInTextRect28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Same shape as the other char* style setters, with the additional-line native name.
        /// </summary>
        public virtual unsafe bool SetAdditionalLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetAdditionalLineStyle", SetAdditionalLineStyle29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Returns the additional line style as a string, null passing through.
        /// </summary>
        public virtual unsafe string GetAdditionalLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAdditionalLineStyle", GetAdditionalLineStyle30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        /// <summary>
        /// Same shape as the other char* style setters, with the inner-distance native name.
        /// </summary>
        public virtual unsafe bool SetInnerDistanceLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetInnerDistanceLineStyle", SetInnerDistanceLineStyle31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Returns the inner-distance line style as a string, null passing through.
        /// </summary>
        public virtual unsafe string GetInnerDistanceLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetInnerDistanceLineStyle", GetInnerDistanceLineStyle32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }
    }
}
