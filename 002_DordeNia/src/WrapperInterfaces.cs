using System;
using System.Collections.Generic;

namespace DordeNia {
    /// <summary>
    /// Wraps a native zoom rectangle through the raw pointer in Reference. The wrapper only stores
    /// the pointer: no constructor here allocates or copies the native object.
    /// </summary>
    public class CIZoomRect : CWrapperHelper, IZoomRect {
        public unsafe CalteVik.IZoomRect* Reference;

        public unsafe CIZoomRect()
        {
            // The release flag is set only after the pointer is stored. If the assignment throws
            // first, the finally block sees it still false and disposes the partly built wrapper.
            bool release = false;
            try
            {
                // Starts with a null pointer. Calls made through Reference must wait until
                // SetIFReference supplies a real object.
                Reference = (CalteVik.IZoomRect*)0;
                release= true;
            }
            finally
            {
                if (!release) Dispose(true);
            }
        }
        public unsafe CIZoomRect(System.IntPtr Arg)
        {
            bool release = false;
            try
            {
                // The IntPtr is taken as it stands, with no type check. The caller must pass the
                // address of an IZoomRect, or later calls read memory of the wrong layout.
                Reference = (CalteVik.IZoomRect*)Arg.ToPointer();
                release = true;
            }
            finally
            {
                if(!release) Dispose(true);
            }
        }
        public unsafe CIZoomRect(CalteVik.IZoomRect* Arg)
        {
            bool release = false;
            try
            {
                Reference = (CalteVik.IZoomRect*)Arg;
                release = true;
            }
            finally
            {
                if(!release) Dispose(true);
            }
        }
        /// <summary>
        /// Swaps the wrapped pointer with no release of the old one. Whoever owns the previous
        /// native object stays responsible for it.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IZoomRect* Arg)
        {
            Reference = (CalteVik.IZoomRect*)Arg;
        }

        /// <summary>
        /// Each _Signature method lists the native parameter type names of one wrapped call, in
        /// declaration order. The number in the name gives the call's position, so adding or
        /// reordering entries changes that numbering. An empty list means the call takes no
        /// parameters.
        /// </summary>
        private List<string> BaseObject0_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> ContextGroup1_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> DisplayObject2_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> LayoutableObject3_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetLineStyle4_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("char*");
            
            return lResult;
        }
        private List<string> GetLineStyle5_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetFillStyle6_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("char*");
            
            return lResult;
        }
        private List<string> GetFillStyle7_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetPosition8_Signature()
        {
            List<string> lResult = new List<string>();
            // Two float points, the same pair that GetPosition9 and GetZoomPosition10 list, so
            // position setters and getters stay symmetric.
            lResult.Add("CalteVik::CPoint<float>");
            lResult.Add("CalteVik::CPoint<float>");
            
            return lResult;
        }
        private List<string> GetPosition9_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::CPoint<float>");
            lResult.Add("CalteVik::CPoint<float>");
            
            return lResult;
        }
        private List<string> GetZoomPosition10_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::CPoint<float>");
            lResult.Add("CalteVik::CPoint<float>");
            
            return lResult;
        }
        private List<string> SetValues11_Signature()
        {
            List<string> lResult = new List<string>();
            // Value coordinates use double points, unlike the float pixel positions above. Mixing
            // the two types breaks the match with the native call.
            lResult.Add("CalteVik::CPoint<double>");
            lResult.Add("CalteVik::CPoint<double>");
            
            return lResult;
        }
        private List<string> GetValues12_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::CPoint<double>");
            lResult.Add("CalteVik::CPoint<double>");
            
            return lResult;
        }
        private List<string> GetZoomValues13_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::CPoint<double>");
            lResult.Add("CalteVik::CPoint<double>");
            
            return lResult;
        }
        private List<string> SetBlocking14_Signature()
        {
            List<string> lResult = new List<string>();
            // Nested enum types are written with their full native scope, as the native
            // declaration spells them.
            lResult.Add("CalteVik::IZoomRect::Blocking");
            
            return lResult;
        }
        private List<string> GetBlocking15_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetZoomMode16_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::IZoomRect::ZoomMode");
            
            return lResult;
        }
        private List<string> GetZoomMode17_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetInvertedDrawMode18_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetInvertedDrawMode19_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetOuterBorderStyle20_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("char*");
            
            return lResult;
        }
        private List<string> GetOuterBorderStyle21_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
    }

    /// <summary>
    /// Wraps a native two-dimensional double array, referenced as CalteVik.bq. It follows the same
    /// pointer and disposal rules as CIZoomRect.
    /// </summary>
    public class CIData2DimArray_double : CWrapperHelper, IData2DimArray_double {
        public unsafe CalteVik.bq* Reference;

        public unsafe CIData2DimArray_double()
        {
            // As in CIZoomRect, Dispose(true) runs only when storing the pointer throws before
            // release is set.
            bool release = false;
            try
            {
                Reference = (CalteVik.bq*)0;
                release= true;
            }
            finally
            {
                if (!release) Dispose(true);
            }
        }
        public unsafe CIData2DimArray_double(System.IntPtr Arg)
        {
            bool release = false;
            try
            {
                // The address must point to a CalteVik.bq. It is reinterpreted without a check.
                Reference = (CalteVik.bq*)Arg.ToPointer();
                release = true;
            }
            finally
            {
                if(!release) Dispose(true);
            }
        }
        public unsafe CIData2DimArray_double(CalteVik.bq* Arg)
        {
            bool release = false;
            try
            {
                Reference = (CalteVik.bq*)Arg;
                release = true;
            }
            finally
            {
                if(!release) Dispose(true);
            }
        }
        /// <summary>
        /// Replaces the pointer without releasing the previous native array.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.bq* Arg)
        {
            Reference = (CalteVik.bq*)Arg;
        }

        private List<string> SetEvaluationType0_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::IMeasData::ParameterEvaluation");
            
            return lResult;
        }
        private List<string> SetIndexCount1_Signature()
        {
            List<string> lResult = new List<string>();
            // Three unsigned counts followed by two flags. GetIndexCount2 lists the same three
            // counts without the flags, so the first three entries of both lists must stay in the
            // same order.
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            lResult.Add("bool");
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetIndexCount2_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            
            return lResult;
        }
        private List<string> SetReservedDataCount3_Signature()
        {
            List<string> lResult = new List<string>();
            // One count and two flags, mirroring the tail of SetIndexCount1.
            lResult.Add("unsigned int");
            lResult.Add("bool");
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetReservedDataCount4_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetRingbufferMode5_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetRingbufferMode6_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetRingbufferCapacity7_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("unsigned int");
            lResult.Add("bool");
            
            return lResult;
        }
        private List<string> GetRingbufferCapacity8_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> AppendNewRows9_Signature()
        {
            List<string> lResult = new List<string>();
            // A double value first, then an unsigned count. This order differs from SetValue10, so
            // the two calls must not be listed interchangeably.
            lResult.Add("double");
            lResult.Add("unsigned int");
            
            return lResult;
        }
        private List<string> SetValue10_Signature()
        {
            List<string> lResult = new List<string>();
            // Two unsigned indices, then the double value stored at that cell.
            lResult.Add("unsigned int");
            lResult.Add("unsigned int");
            lResult.Add("double");
            
            return lResult;
        }
        private List<string> SetAxisType11_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::ICoreTypes::AxisType");
            
            return lResult;
        }
        private List<string> GetAxisType12_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetScaleType13_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("CalteVik::ICoreTypes::ScaleType");
            
            return lResult;
        }
        private List<string> GetScaleType14_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
        private List<string> SetNotANumberValue15_Signature()
        {
            List<string> lResult = new List<string>();
            lResult.Add("double");
            
            return lResult;
        }
        private List<string> GetNotANumberValue16_Signature()
        {
            List<string> lResult = new List<string>();
            
            return lResult;
        }
    }
}
