using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using CalteVik_3._2;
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
    }
}
