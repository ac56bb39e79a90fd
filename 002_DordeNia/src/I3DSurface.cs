using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using CalteVik_3._2;
namespace DordeNia
{
    public class CI3DSurface:CWrapperHelper,I3DSurface
    {
        #region constructor

        public unsafe CalteVik.I3DSurface* Reference;

        public unsafe CI3DSurface()
        {
            try
            {
                Reference = null;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DSurface() catch");
#endif
                throw;
            }
        }

        public unsafe CI3DSurface(IntPtr Arg)
        {
            try
            {
                Reference = (CalteVik.I3DSurface*)Arg;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DSurface() catch");
#endif
                throw;
            }
        }

        public unsafe CI3DSurface(CalteVik.I3DSurface* Arg)
        {
            try
            {
                Reference = (CalteVik.I3DSurface*)Arg;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DSurface() catch");
#endif
                throw;
            }
        }

        public unsafe void SetIFReference(CalteVik.I3DSurface* Arg)
        {
            Reference = Arg;
        }
        #endregion

        #region BaseObject
        List<String> BaseObject0_Signature(){return new List<String>();}
        #endregion
        #region ContextGroup
        List<String> ContextGroup1_Signature(){return new List<String>();}
        #endregion
        #region DisplayObject
        private List<String> DisplayObject2_Signature()
        {
            return new List<String>();
        }
        #endregion
        #region I3DSurface

        List<String> SetDrawMode3_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::I3DSurface::SurfaceDrawMode");
            return ret;
        }
        List<String> GetDrawMode4_Signature()
        {
            return new List<String>();
        }

        List<String> SetColorPalette5_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetColorPalette6_Signature()
        {
            return new List<String>();
        }

        List<String> SetSurfaceFillStyle7_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetSurfaceFillStyle8_Signature()
        {
            return new List<String>();
        }

        List<String> SetSliceFillStyle9_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetSliceFillStyle10_Signature()
        {
            return new List<String>();
        }

        List<String> SetSymbolStyle11_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetSymbolStyle12_Signature()
        {
            return new List<String>();
        }

		List<String> SetSurfaceShowMode13_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::I3DSurface::SurfaceShowMode");
            return ret;
        }
        List<String> GetSurfaceShowMode14_Signature()
        {
            return new List<String>();
        }

        List<String> SetTraceDirection15_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }
        List<String> GetTraceDirection16_Signature()
        {
            return new List<String>();
        }

        List<String> SetDotSize17_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }
        List<String> GetDotSize18_Signature()
        {
            return new List<String>();
        }

        List<String> SetColorInterpolation19_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetColorInterpolation20_Signature()
        {
            return new List<String>();
        }

        List<String> SetUserTriangleLineStyle21_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetUserTriangleLineStyle22_Signature()
        {
            return new List<String>();
        }

        List<String> SetMeshLineStyle23_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            ret.Add("char*");
            return ret;
        }
        List<String> GetMeshLineStyle24_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }
		
		List<String> SetMeshMode25_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            ret.Add("CalteVik::I3DSurface::MeshMode");
            return ret;
        }
        List<String> GetMeshMode26_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }

        List<String> SetMeshLineSkip27_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            ret.Add("unsigned int");
            return ret;
        }
        List<String> GetMeshLineSkip28_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }

        List<String> SetPreferredMeshLineCount29_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            ret.Add("unsigned int");
            return ret;
        }
        List<String> GetPreferredMeshLineCount30_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }

        List<String> SetMeshGrid31_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            ret.Add("char*");
            return ret;
        }
        List<String> GetMeshGrid32_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }

        List<String> SetDataReductionMode33_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::I3DSurface::ReductionMode");
            return ret;
        }
        List<String> GetDataReductionMode34_Signature()
        {
            return new List<String>();
        }

        List<String> SetDataReductionRatio35_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("double");
            return ret;
        }
        List<String> GetDataReductionRatio36_Signature()
        {
            return new List<String>();
        }

		List<String> SetInterpolationMode37_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::I3DSurface::SurfaceInterpolationMode");
            return ret;
        }
        List<String> GetInterpolationMode38_Signature()
        {
            return new List<String>();
        }

        List<String> SetInterpolationGranularity39_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("int");
            ret.Add("int");
            return ret;
        }
        List<String> GetInterpolationGranularity40_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("int");
            ret.Add("int");
            return ret;
        }

        List<String> SetZScaleRangeClipping41_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetZScaleRangeClipping42_Signature()
        {
            return new List<String>();
        }

        List<String> SetForceGLLegacyMode43_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetForceGLLegacyMode44_Signature()
        {
            return new List<String>();
        }

        List<String> SetAvoidNan45_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetAvoidNan46_Signature()
        {
            return new List<String>();
        }

        List<String> SetData47_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            ret.Add("char*");
            return ret;
        }
        List<String> GetData48_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }

        List<String> SetBarWidthData49_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            ret.Add("char*");
            return ret;
        }
        List<String> GetBarWidthData50_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }

        List<String> SetColorData51_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> SetColorData52_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            ret.Add("char*");
            return ret;
        }
       
        List<String> GetColorData53_Signature()
        {
            return new List<String>();
        }
        List<String> GetColorData54_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("unsigned int");
            return ret;
        }

        List<String> SetTriIndexData55_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetTriIndexData56_Signature()
        {
            return new List<String>();
        }
        #endregion
    }

    public class CSmartPtr_CGridCartesian_IGridCartesian:CIGridCartesian
    {
        public unsafe CalteVik.cs* Reference;

        #region constructor

        unsafe private List<string> CSmartPtr_CGridCartesian_IGridCartesian0_Signature()
        {
            List<string> param=new List<string>();
            param.Add("char*");
            param.Add("CalteVik::CChartDisplay*");
            return param;
        }
        unsafe private List<string> CSmartPtr_CGridCartesian_IGridCartesian1_Signature()
        {
            List<string> param=new List<string>();
            param.Add("char*");
            param.Add("char*");
            param.Add("CalteVik::CChartDisplay*");
            return param;
        }

        unsafe private List<string> CSmartPtr_CGridCartesian_IGridCartesian2_Signature()
        {
            List<string> param=new List<string>();
            param.Add("CalteVik::CPtr*");
            return param;
        }
        unsafe private List<string> CSmartPtr_CGridCartesian_IGridCartesian3_Signature()
        {
            List<string> param=new List<string>();
            param.Add("CalteVik::CSmartPtr<CalteVik::CGridCartesian,CalteVik::IGridCartesian>");
            return param;
        }

        unsafe private List<string> CSmartPtr_CGridCartesian_IGridCartesian4_Signature()
        {
            List<string> param=new List<string>();
            return param;
        }
        #endregion
        #region Public Functions
        
        List<String> Create5_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }
        List<String> Find6_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            ret.Add("CalteVik::CChartDisplay*");
            return ret;
        }

        List<String> operator__ref7_Signature()
        {
            return new List<String>();
        }

        #endregion
    }
}
