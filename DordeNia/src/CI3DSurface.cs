using System;
using System.Collections.Generic;
using System.Xml.Serialization;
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

        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        public virtual unsafe void SetDrawMode(SurfaceDrawMode eDrawMode)
        {
            object[] __Args = new object[] { eDrawMode };
            CallNative(Reference, "SetDrawMode", SetDrawMode3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe SurfaceDrawMode GetDrawMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDrawMode", GetDrawMode4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SurfaceDrawMode), "CalteVik::I3DSurface::SurfaceDrawMode", __Args);
            return (SurfaceDrawMode)__RetVal;
        }

        public virtual unsafe bool SetColorPalette(string pColorPaletteId)
        {
            object[] __Args = new object[] { pColorPaletteId };
            object __RetVal = CallNative(Reference, "SetColorPalette", SetColorPalette5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetColorPalette()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetColorPalette", GetColorPalette6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetSurfaceFillStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetSurfaceFillStyle", SetSurfaceFillStyle7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetSurfaceFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSurfaceFillStyle", GetSurfaceFillStyle8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetSliceFillStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetSliceFillStyle", SetSliceFillStyle9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetSliceFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSliceFillStyle", GetSliceFillStyle10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetSymbolStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetSymbolStyle", SetSymbolStyle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetSymbolStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSymbolStyle", GetSymbolStyle12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetSurfaceShowMode(SurfaceShowMode sSurfaceShowMode)
        {
            object[] __Args = new object[] { sSurfaceShowMode };
            CallNative(Reference, "SetSurfaceShowMode", SetSurfaceShowMode13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe SurfaceShowMode GetSurfaceShowMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetSurfaceShowMode", GetSurfaceShowMode14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SurfaceShowMode), "CalteVik::I3DSurface::SurfaceShowMode", __Args);
            return (SurfaceShowMode)__RetVal;
        }

        public virtual unsafe bool SetTraceDirection(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "SetTraceDirection", SetTraceDirection15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe uint GetTraceDirection()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTraceDirection", GetTraceDirection16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe bool SetDotSize(uint uDotSize)
        {
            object[] __Args = new object[] { uDotSize };
            object __RetVal = CallNative(Reference, "SetDotSize", SetDotSize17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe uint GetDotSize()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDotSize", GetDotSize18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe void SetColorInterpolation(bool bUseColorInterpolation)
        {
            object[] __Args = new object[] { bUseColorInterpolation };
            CallNative(Reference, "SetColorInterpolation", SetColorInterpolation19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetColorInterpolation()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetColorInterpolation", GetColorInterpolation20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetUserTriangleLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetUserTriangleLineStyle", SetUserTriangleLineStyle21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetUserTriangleLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetUserTriangleLineStyle", GetUserTriangleLineStyle22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetMeshLineStyle(uint uIndex, string pStyleId)
        {
            object[] __Args = new object[] { uIndex, pStyleId };
            object __RetVal = CallNative(Reference, "SetMeshLineStyle", SetMeshLineStyle23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetMeshLineStyle(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetMeshLineStyle", GetMeshLineStyle24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetMeshMode(uint uIndex, MeshMode eMeshMode)
        {
            object[] __Args = new object[] { uIndex, eMeshMode };
            object __RetVal = CallNative(Reference, "SetMeshMode", SetMeshMode25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe MeshMode GetMeshMode(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetMeshMode", GetMeshMode26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(MeshMode), "CalteVik::I3DSurface::MeshMode", __Args);
            return (MeshMode)__RetVal;
        }

        public virtual unsafe bool SetMeshLineSkip(uint uIndex, uint uLinesToSkip)
        {
            object[] __Args = new object[] { uIndex, uLinesToSkip };
            object __RetVal = CallNative(Reference, "SetMeshLineSkip", SetMeshLineSkip27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe uint GetMeshLineSkip(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetMeshLineSkip", GetMeshLineSkip28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe bool SetPreferredMeshLineCount(uint uIndex, uint uPreferredCount)
        {
            object[] __Args = new object[] { uIndex, uPreferredCount };
            object __RetVal = CallNative(Reference, "SetPreferredMeshLineCount", SetPreferredMeshLineCount29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe uint GetPreferredMeshLineCount(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetPreferredMeshLineCount", GetPreferredMeshLineCount30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (uint)__RetVal;
        }

        public virtual unsafe bool SetMeshGrid(uint uIndex, string pGridId)
        {
            object[] __Args = new object[] { uIndex, pGridId };
            object __RetVal = CallNative(Reference, "SetMeshGrid", SetMeshGrid31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetMeshGrid(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetMeshGrid", GetMeshGrid32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetDataReductionMode(ReductionMode eReductionMode)
        {
            object[] __Args = new object[] { eReductionMode };
            CallNative(Reference, "SetDataReductionMode", SetDataReductionMode33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe ReductionMode GetDataReductionMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDataReductionMode", GetDataReductionMode34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ReductionMode), "CalteVik::I3DSurface::ReductionMode", __Args);
            return (ReductionMode)__RetVal;
        }

        public virtual unsafe bool SetDataReductionRatio(double dPixelPerPoint)
        {
            object[] __Args = new object[] { dPixelPerPoint };
            object __RetVal = CallNative(Reference, "SetDataReductionRatio", SetDataReductionRatio35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe double GetDataReductionRatio()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetDataReductionRatio", GetDataReductionRatio36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
            return (double)__RetVal;
        }

        public virtual unsafe void SetInterpolationMode(SurfaceInterpolationMode eInterpolationMode)
        {
            object[] __Args = new object[] { eInterpolationMode };
            CallNative(Reference, "SetInterpolationMode", SetInterpolationMode37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe SurfaceInterpolationMode GetInterpolationMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetInterpolationMode", GetInterpolationMode38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(SurfaceInterpolationMode), "CalteVik::I3DSurface::SurfaceInterpolationMode", __Args);
            return (SurfaceInterpolationMode)__RetVal;
        }

        public virtual unsafe void SetInterpolationGranularity(int iInterpolationGranularityX, int iInterpolationGranularityY)
        {
            object[] __Args = new object[] { iInterpolationGranularityX, iInterpolationGranularityY };
            CallNative(Reference, "SetInterpolationGranularity", SetInterpolationGranularity39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetInterpolationGranularity(ref int iInterpolationGranularityX, ref int iInterpolationGranularityY)
        {
            object[] __Args = new object[] { iInterpolationGranularityX, iInterpolationGranularityY };
            CallNative(Reference, "GetInterpolationGranularity", GetInterpolationGranularity40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            iInterpolationGranularityX = (int)__Args[0]; iInterpolationGranularityY = (int)__Args[1];
        }

        public virtual unsafe void SetZScaleRangeClipping(bool bZScaleRangeClipping)
        {
            object[] __Args = new object[] { bZScaleRangeClipping };
            CallNative(Reference, "SetZScaleRangeClipping", SetZScaleRangeClipping41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetZScaleRangeClipping()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetZScaleRangeClipping", GetZScaleRangeClipping42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetForceGLLegacyMode(bool bForceGLLegacyMode)
        {
            object[] __Args = new object[] { bForceGLLegacyMode };
            CallNative(Reference, "SetForceGLLegacyMode", SetForceGLLegacyMode43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetForceGLLegacyMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetForceGLLegacyMode", GetForceGLLegacyMode44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetAvoidNan(bool bAvoidNan)
        {
            object[] __Args = new object[] { bAvoidNan };
            CallNative(Reference, "SetAvoidNan", SetAvoidNan45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetAvoidNan()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetAvoidNan", GetAvoidNan46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetData(uint uIndex, string pMeasDataId)
        {
            object[] __Args = new object[] { uIndex, pMeasDataId };
            object __RetVal = CallNative(Reference, "SetData", SetData47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetData(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetData", GetData48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetBarWidthData(uint uIndex, string pMeasDataId)
        {
            object[] __Args = new object[] { uIndex, pMeasDataId };
            object __RetVal = CallNative(Reference, "SetBarWidthData", SetBarWidthData49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetBarWidthData(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetBarWidthData", GetBarWidthData50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetColorData(uint uIndex, string pMeasDataId)
        {
            object[] __Args = new object[] { uIndex, pMeasDataId };
            object __RetVal = CallNative(Reference, "SetColorData", SetColorData52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetColorData(string pMeasDataId)
        {
            object[] __Args = new object[] { pMeasDataId };
            object __RetVal = CallNative(Reference, "SetColorData", SetColorData51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetColorData(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetColorData", GetColorData54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe string GetColorData()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetColorData", GetColorData53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetTriIndexData(string pMeasDataId)
        {
            object[] __Args = new object[] { pMeasDataId };
            object __RetVal = CallNative(Reference, "SetTriIndexData", SetTriIndexData55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTriIndexData()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTriIndexData", GetTriIndexData56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }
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

        /// <summary>
        /// An empty smart pointer: no object until one is attached.
        /// </summary>
        public unsafe CSmartPtr_CGridCartesian_IGridCartesian()
        {
            Reference = null;
        }

        /// <summary>
        /// Arg is the address of a native smart pointer (object pointer first), as the native side
        /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
        /// </summary>
        public unsafe CSmartPtr_CGridCartesian_IGridCartesian(System.IntPtr Arg)
        {
            AttachSmartPtr(Arg);
        }

        public unsafe CSmartPtr_CGridCartesian_IGridCartesian(CSmartPtr_CGridCartesian_IGridCartesian Arg)
        {
            AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
        }

        /// <summary>
        /// Finds the object with the id pId in the chart display; empty when there is none.
        /// </summary>
        public unsafe CSmartPtr_CGridCartesian_IGridCartesian(string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CGridCartesian_IGridCartesian)CallNative(null, "Find", CSmartPtr_CGridCartesian_IGridCartesian0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CGridCartesian_IGridCartesian), "CalteVik::CSmartPtr<CalteVik::CGridCartesian,CalteVik::IGridCartesian>", __Args));
        }

        /// <summary>
        /// Creates an object of the class pClassName with the id pId in the chart display, or takes
        /// the one that already has that id.
        /// </summary>
        public unsafe CSmartPtr_CGridCartesian_IGridCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            object[] __Args = new object[] { pClassName, pId, pChartDisplay };
            TakeSmartPtr((CSmartPtr_CGridCartesian_IGridCartesian)CallNative(null, "Create", CSmartPtr_CGridCartesian_IGridCartesian1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CGridCartesian_IGridCartesian), "CalteVik::CSmartPtr<CalteVik::CGridCartesian,CalteVik::IGridCartesian>", __Args));
        }

        public static CSmartPtr_CGridCartesian_IGridCartesian Create(string pClassName, string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CGridCartesian_IGridCartesian(pClassName, pId, pChartDisplay);
        }

        public static CSmartPtr_CGridCartesian_IGridCartesian Find(string pId, CChartDisplay pChartDisplay)
        {
            return new CSmartPtr_CGridCartesian_IGridCartesian(pId, pChartDisplay);
        }

        /// <summary>
        /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
        /// object pointer is the one the smart pointer held when it was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.SpecialName]
        public virtual unsafe IGridCartesian op_MemberSelection()
        {
            return (CIGridCartesian)ConvertReturn(typeof(CIGridCartesian), "CalteVik::IGridCartesian*", new System.IntPtr(base.Reference));
        }

        /// <summary>
        /// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
        /// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
        /// </summary>
        private unsafe void AttachSmartPtr(System.IntPtr Arg)
        {
            ReleaseSmartPtr();
            if (Arg == System.IntPtr.Zero)
            {
                base.Reference = null;
                return;
            }
            int Size = sizeof(global::CalteVik.CSmartPtrBase);
            System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
            System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
            Reference = (CalteVik.cs*)Copy.ToPointer();
            base.Reference = (global::CalteVik.IGridCartesian*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
            SetSPBase(Reference);
        }

        /// <summary>
        /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
        /// </summary>
        private unsafe void TakeSmartPtr(CSmartPtr_CGridCartesian_IGridCartesian Other)
        {
            ReleaseSmartPtr();
            if (Other == null)
            {
                base.Reference = null;
                return;
            }
            Reference = Other.Reference;
            base.Reference = ((CIGridCartesian)Other).Reference;
            Other.Reference = null;
            Other.SetSPBase(null);
            SetSPBase(Reference);
        }

        private unsafe void ReleaseSmartPtr()
        {
            if (Reference != null)
            {
                SetSPBase(null);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
                Reference = null;
            }
        }

        protected override unsafe void ReleaseUnmanaged()
        {
            ReleaseSmartPtr();
            base.ReleaseUnmanaged();
        }
    }
}
