using System;
using System.Collections.Generic;

namespace DordeNia
{
    /****************************************/
    /**** CI3DMeasDataInfo declaration ****/
    public class CI3DMeasDataInfo : CWrapperHelper, I3DMeasDataInfo
    {

        /// <summary>
        /// Raw pointer to the native interface, stored exactly as given. Nothing in this class
        /// copies or frees it, and null means no native object is bound.
        /// </summary>
        public unsafe CalteVik.I3DMeasDataInfo* Reference;

        /// <summary>
        /// Creates an unbound wrapper; a native object can be attached later through
        /// SetIFReference.
        /// </summary>
        public unsafe CI3DMeasDataInfo()
        {
            try
            {
                Reference = null;
            }
            catch (Exception)
            {
                // If construction fails, the caller never gets the object to dispose, so base
                // cleanup runs here and the exception is then rethrown with its stack intact.
                base.Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// IntPtr.Zero gives a null Reference, the same state as the parameterless constructor.
        /// </summary>
        public unsafe CI3DMeasDataInfo(IntPtr Arg)
        {
            try
            {
                Reference = (CalteVik.I3DMeasDataInfo*)Arg.ToPointer();
            }
            catch (Exception)
            {
                base.Dispose(true);
                throw;
            }
        }

        public unsafe CI3DMeasDataInfo(CalteVik.I3DMeasDataInfo* Arg)
        {
            try
            {
                Reference = Arg;
            }
            catch (Exception)
            {
                base.Dispose(true);
                throw;
            }
        }

        /// <summary>
        /// Rebinds the wrapper. The previous pointer is overwritten with no call made on it.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DMeasDataInfo* Arg)
        {
            Reference = Arg;
        }

        // Parameters signature methods
        private List<string> BaseObject0_Signature()
        {
            // Each *_Signature method lists the native parameter types as C++ spellings, in
            // declaration order. An empty list means a parameterless method. The numeric suffixes
            // run 0 to 17 in one sequence across the class.
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetCount1_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("unsigned int");
            return functionSignature;
        }

        private List<string> GetCount2_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetData3_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::CMemoryPointer<float>");
            return functionSignature;
        }

        private List<string> GetData4_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetWorldOffset5_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Offset and scale factor take the same float point type.
            functionSignature.Add("CalteVik::C3DPoint<float>");
            return functionSignature;
        }

        private List<string> GetWorldOffset6_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetWorldScaleFactor7_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("CalteVik::C3DPoint<float>");
            return functionSignature;
        }

        private List<string> GetWorldScaleFactor8_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetDotSize9_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("unsigned int");
            return functionSignature;
        }

        private List<string> GetDotSize10_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetBackToFront11_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("bool");
            return functionSignature;
        }

        private List<string> GetBackToFront12_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }

        private List<string> SetClipPlanes13_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Five parameters in a fixed order: an unsigned int first, then two ClipOrBlock and
            // double pairs.
            functionSignature.Add("unsigned int");
            functionSignature.Add("CalteVik::I3DMeasDataInfo::ClipOrBlock");
            functionSignature.Add("double");
            functionSignature.Add("CalteVik::I3DMeasDataInfo::ClipOrBlock");
            functionSignature.Add("double");
            return functionSignature;
        }

        private List<string> GetClipPlanes14_Signature()
        {
            List<string> functionSignature = new List<string>();
            // Unlike the other getters, this one takes the same five types as SetClipPlanes13, so
            // the two lists must stay in step.
            functionSignature.Add("unsigned int");
            functionSignature.Add("CalteVik::I3DMeasDataInfo::ClipOrBlock");
            functionSignature.Add("double");
            functionSignature.Add("CalteVik::I3DMeasDataInfo::ClipOrBlock");
            functionSignature.Add("double");
            return functionSignature;
        }

        private List<string> SetConnectedPointCounts15_Signature()
        {
            List<string> functionSignature = new List<string>();
            functionSignature.Add("std::vector<int,std::allocator<int> >");
            return functionSignature;
        }

        private List<string> GetConnectedPointCounts16_Signature()
        {
            List<string> functionSignature = new List<string>();
            // This getter also takes a vector instead of having no parameters; keep it matching
            // SetConnectedPointCounts15.
            functionSignature.Add("std::vector<int,std::allocator<int> >");
            return functionSignature;
        }

        private List<string> GetChangeCounter17_Signature()
        {
            List<string> functionSignature = new List<string>();
            return functionSignature;
        }
    }
}
