using System;
using System.Collections.Generic;
using System.Xml.Serialization;
namespace DordeNia
{
    public class CI3DShapeUserDefined:CWrapperHelper,I3DShapeUserDefined
    {
        #region constructor

        public unsafe CalteVik.I3DShapeUserDefined* Reference;

        public unsafe CI3DShapeUserDefined()
        {
            try
            {
                Reference = null;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DShapeUserDefined() catch");
#endif
                throw;
            }
        }

        public unsafe CI3DShapeUserDefined(IntPtr Arg)
        {
            try
            {
                Reference = (CalteVik.I3DShapeUserDefined*)Arg;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DShapeUserDefined() catch");
#endif
                throw;
            }
        }

        public unsafe CI3DShapeUserDefined(CalteVik.I3DShapeUserDefined* Arg)
        {
            try
            {
                Reference = (CalteVik.I3DShapeUserDefined*)Arg;
            }
            catch
            {
                Dispose(true);
#if DEBUG
                Console.WriteLine(GetType() + "CWrapperHelper.CI3DShapeUserDefined() catch");
#endif
                throw;
            }
        }

        public unsafe void SetIFReference(CalteVik.I3DShapeUserDefined* Arg)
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
        List<String> DisplayObject2_Signature()
        {
            return new List<String>();
        }
        #endregion
        #region I3DShapeUserDefined
        List<String> SetShapePrimitive3_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::I3DShapeUserDefined::ShapePrimitive");
            return ret;
        }
        List<String> GetShapePrimitive4_Signature() { return new List<String>(); }

        List<String> SetEdgePrimitive5_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::I3DShapeUserDefined::EdgePrimitive");
            return ret;
        }
        List<String> GetEdgePrimitive6_Signature(){ return new List<String>(); }

        List<String> SetValuesInWorldCoordinates7_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetValuesInWorldCoordinates8_Signature() { return new List<String>(); }

        List<String> SetPosition9_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        List<String> GetPosition10_Signature() { return new List<String>(); }

        List<String> SetRotation11_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("float");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        List<String> GetRotation12_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("float");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        List<String> SetRotationByAngles13_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("float");
            ret.Add("float");
            return ret;
        }
        List<String> GetRotationByAngles14_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("float");
            ret.Add("float");
            return ret;
        }
        List<String> SetColorPalette15_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetColorPalette16_Signature(){ return new List<String>(); }

        List<String> SetColorInterpolation17_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetColorInterpolation18_Signature(){ return new List<String>(); }

        List<String> SetShapeFillStyle19_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetShapeFillStyle20_Signature() { return new List<String>(); }

        List<String> SetShapeLineStyle21_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetShapeLineStyle22_Signature(){ return new List<String>(); }

        List<String> SetVertices23_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<float,std::allocator<float> >");
            return ret;
        }
        List<String> GetVertices24_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<float,std::allocator<float> >");
            return ret;
        }

        List<String> SetShapeIndices25_Signature(){ 
            List<String> param=new List<String>();
            param.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
            return param;
        }
        List<String> GetShapeIndices26_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
            return ret;
        }

        List<String> SetColorIndices27_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<unsigned char,std::allocator<unsigned char> >");
            return ret;
        }
        List<String> GetColorIndices28_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<unsigned char,std::allocator<unsigned char> >");
            return ret;
        }

        List<String> SetEdgeIndices29_Signature(){ 
            List<String> param=new List<String>();
            param.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
            return param;
        }
        List<String> GetEdgeIndices30_Signature(){
           List<String> param=new List<String>();
            param.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
            return param;}
        List<String> SetTextureData31_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("char*");
            return ret;
        }
        List<String> GetTextureData32_Signature() { return new List<String>(); }

        List<String> SetTextureCoordinates33_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<float,std::allocator<float> >");
            return ret;
        }
        List<String> GetTextureCoordinates34_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("std::vector<float,std::allocator<float> >");
            return ret;
        }

        List<String> SetForceGLLegacyMode35_Signature()
        {
            List<String> ret = new List<String>();
            ret.Add("bool");
            return ret;
        }
        List<String> GetForceGLLegacyMode36_Signature() { return new List<String>(); }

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

        public virtual unsafe void SetShapePrimitive(ShapePrimitive ePrimitive)
        {
            object[] __Args = new object[] { ePrimitive };
            CallNative(Reference, "SetShapePrimitive", SetShapePrimitive3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe ShapePrimitive GetShapePrimitive()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetShapePrimitive", GetShapePrimitive4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ShapePrimitive), "CalteVik::I3DShapeUserDefined::ShapePrimitive", __Args);
            return (ShapePrimitive)__RetVal;
        }

        public virtual unsafe void SetEdgePrimitive(EdgePrimitive ePrimitive)
        {
            object[] __Args = new object[] { ePrimitive };
            CallNative(Reference, "SetEdgePrimitive", SetEdgePrimitive5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe EdgePrimitive GetEdgePrimitive()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetEdgePrimitive", GetEdgePrimitive6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(EdgePrimitive), "CalteVik::I3DShapeUserDefined::EdgePrimitive", __Args);
            return (EdgePrimitive)__RetVal;
        }

        public virtual unsafe void SetValuesInWorldCoordinates(bool bWorldCoordinates)
        {
            object[] __Args = new object[] { bWorldCoordinates };
            CallNative(Reference, "SetValuesInWorldCoordinates", SetValuesInWorldCoordinates7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetValuesInWorldCoordinates()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetValuesInWorldCoordinates", GetValuesInWorldCoordinates8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void SetPosition(ref C3DPoint_float position)
        {
            object[] __Args = new object[] { position };
            CallNative(Reference, "SetPosition", SetPosition9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            position = (C3DPoint_float)__Args[0];
        }

        public virtual unsafe C3DPoint_float GetPosition()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetPosition", GetPosition10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(C3DPoint_float), "CalteVik::C3DPoint<float>", __Args);
            return (C3DPoint_float)__RetVal;
        }

        public virtual unsafe void SetRotation(float fAngle, ref C3DPoint_float rotation)
        {
            object[] __Args = new object[] { fAngle, rotation };
            CallNative(Reference, "SetRotation", SetRotation11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            rotation = (C3DPoint_float)__Args[1];
        }

        public virtual unsafe void GetRotation(ref float fAngle, ref C3DPoint_float rotation)
        {
            object[] __Args = new object[] { fAngle, rotation };
            CallNative(Reference, "GetRotation", GetRotation12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            fAngle = (float)__Args[0]; rotation = (C3DPoint_float)__Args[1];
        }

        public virtual unsafe void SetRotationByAngles(float fAngleTheta, float fAnglePhi)
        {
            object[] __Args = new object[] { fAngleTheta, fAnglePhi };
            CallNative(Reference, "SetRotationByAngles", SetRotationByAngles13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe void GetRotationByAngles(ref float fAngleTheta, ref float fAnglePhi)
        {
            object[] __Args = new object[] { fAngleTheta, fAnglePhi };
            CallNative(Reference, "GetRotationByAngles", GetRotationByAngles14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            fAngleTheta = (float)__Args[0]; fAnglePhi = (float)__Args[1];
        }

        public virtual unsafe bool SetColorPalette(string pColorPaletteId)
        {
            object[] __Args = new object[] { pColorPaletteId };
            object __RetVal = CallNative(Reference, "SetColorPalette", SetColorPalette15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetColorPalette()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetColorPalette", GetColorPalette16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe void SetColorInterpolation(bool bUseColorInterpolation)
        {
            object[] __Args = new object[] { bUseColorInterpolation };
            CallNative(Reference, "SetColorInterpolation", SetColorInterpolation17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetColorInterpolation()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetColorInterpolation", GetColorInterpolation18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetShapeFillStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetShapeFillStyle", SetShapeFillStyle19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetShapeFillStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetShapeFillStyle", GetShapeFillStyle20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetShapeLineStyle(string pStyleId)
        {
            object[] __Args = new object[] { pStyleId };
            object __RetVal = CallNative(Reference, "SetShapeLineStyle", SetShapeLineStyle21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetShapeLineStyle()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetShapeLineStyle", GetShapeLineStyle22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetVertices(ref List<float> vertices)
        {
            object[] __Args = new object[] { vertices };
            object __RetVal = CallNative(Reference, "SetVertices", SetVertices23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            vertices = (List<float>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetVertices(ref List<float> vertices)
        {
            object[] __Args = new object[] { vertices };
            CallNative(Reference, "GetVertices", GetVertices24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vertices = (List<float>)__Args[0];
        }

        public virtual unsafe bool SetShapeIndices(ref List<ushort> Indices)
        {
            object[] __Args = new object[] { Indices };
            object __RetVal = CallNative(Reference, "SetShapeIndices", SetShapeIndices25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            Indices = (List<ushort>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetShapeIndices(ref List<ushort> Indices)
        {
            object[] __Args = new object[] { Indices };
            CallNative(Reference, "GetShapeIndices", GetShapeIndices26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            Indices = (List<ushort>)__Args[0];
        }

        public virtual unsafe bool SetColorIndices(ref List<sbyte> colorIndices)
        {
            object[] __Args = new object[] { colorIndices };
            object __RetVal = CallNative(Reference, "SetColorIndices", SetColorIndices27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            colorIndices = (List<sbyte>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetColorIndices(ref List<sbyte> colorIndices)
        {
            object[] __Args = new object[] { colorIndices };
            CallNative(Reference, "GetColorIndices", GetColorIndices28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            colorIndices = (List<sbyte>)__Args[0];
        }

        public virtual unsafe bool SetEdgeIndices(ref List<ushort> edgeIndices)
        {
            object[] __Args = new object[] { edgeIndices };
            object __RetVal = CallNative(Reference, "SetEdgeIndices", SetEdgeIndices29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            edgeIndices = (List<ushort>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetEdgeIndices(ref List<ushort> edgeIndices)
        {
            object[] __Args = new object[] { edgeIndices };
            CallNative(Reference, "GetEdgeIndices", GetEdgeIndices30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            edgeIndices = (List<ushort>)__Args[0];
        }

        public virtual unsafe bool SetTextureData(string pImageData)
        {
            object[] __Args = new object[] { pImageData };
            object __RetVal = CallNative(Reference, "SetTextureData", SetTextureData31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe string GetTextureData()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetTextureData", GetTextureData32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            return (string)__RetVal;
        }

        public virtual unsafe bool SetTextureCoordinates(ref List<float> texCoords)
        {
            object[] __Args = new object[] { texCoords };
            object __RetVal = CallNative(Reference, "SetTextureCoordinates", SetTextureCoordinates33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            texCoords = (List<float>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe void GetTextureCoordinates(ref List<float> texCoords)
        {
            object[] __Args = new object[] { texCoords };
            CallNative(Reference, "GetTextureCoordinates", GetTextureCoordinates34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            texCoords = (List<float>)__Args[0];
        }

        public virtual unsafe void SetForceGLLegacyMode(bool bForceGLLegacyMode)
        {
            object[] __Args = new object[] { bForceGLLegacyMode };
            CallNative(Reference, "SetForceGLLegacyMode", SetForceGLLegacyMode35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        public virtual unsafe bool GetForceGLLegacyMode()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetForceGLLegacyMode", GetForceGLLegacyMode36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }
    }
}
