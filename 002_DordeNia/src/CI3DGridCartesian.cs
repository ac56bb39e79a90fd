using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using CalteVik_3._2;
namespace DordeNia
{
    public class CI3DGridCartesian:CWrapperHelper,I3DGridCartesian
    {
        #region constructor

        public unsafe CalteVik.I3DGridCartesian* Reference;

        public unsafe CI3DGridCartesian()
        {
            try
            {
                Reference = null;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DGridCartesian() catch");
#endif
                throw;
            }
        }

        public unsafe CI3DGridCartesian(IntPtr Arg)
        {
            try
            {
                Reference = (CalteVik.I3DGridCartesian*)Arg;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DGridCartesian() catch");
#endif
                throw;
            }
        }

        public unsafe CI3DGridCartesian(CalteVik.I3DGridCartesian* Arg)
        {
            try
            {
                Reference = (CalteVik.I3DGridCartesian*)Arg;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DGridCartesian() catch");
#endif
                throw;
            }
        }

        public unsafe void SetIFReference(CalteVik.I3DGridCartesian* Arg)
        {
            Reference = Arg;
        }
        #endregion
        List<String> BaseObject0_Signature(){ return new List<String>(); }
        List<String> ContextGroup1_Signature() { return new List<String>(); }

        private List<String> DisplayObject2_Signature()
        {
            return new List<String>();
        }
        List<String> GridCartesian3_Signature() { return new List<String>(); }
        List<String> SetAxisPosition4_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::C3DPoint<double>");
            return ret;
        }
        List<String> GetAxisPosition5_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::C3DPoint<double>");
            return ret;
        }
        List<String> SetAxisPositionAutomatic6_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetAxisPositionAutomatic7_Signature()
        {
            return new List<String>();
        }

        List<String> SetAxisLineStyle8_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetAxisLineStyle9_Signature()
        {
            return new List<String>();
        }

        List<String> SetBoundaryLineStyle10_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetBoundaryLineStyle11_Signature()
        {
            return new List<String>();
        }

        List<String> SetMarkedLinePlaneFillStyles12_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<char const *,std::allocator<char const *> >");
            return ret;
        }
        List<String> GetMarkedLinePlaneFillStyles13_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<char const *,std::allocator<char const *> >");
            return ret;
        }

        List<String> SetWallFillStyle14_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetWallFillStyle15_Signature()
        {
            return new List<String>();
        }
        List<String> SetHideOverlappingElementsOfSecondGrid16_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetHideOverlappingElementsOfSecondGrid17_Signature()
        {
            return new List<String>();
        }
    }


}
