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
            Reference = Arg;
            }
        /// <summary>
        /// Each *_Signature method lists the native parameter types of one call, in call order. The
        /// numeric suffix numbers the calls in sequence, and an empty list means the call takes no
        /// arguments.
        /// </summary>
        List<String> BaseObject0_Signature()
            {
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
        List<String> GetTextRectEdges10_Signature()
            {
            List<String> args = new List<String>();
            return args;
            }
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
    }
}
