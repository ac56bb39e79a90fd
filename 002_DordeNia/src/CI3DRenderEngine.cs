using System;
using System.Collections.Generic;

namespace DordeNia
{
    /// <summary>
    /// Managed wrapper around a native 3D render engine. It only stores the address in Reference.
    /// Each private *_Signature method returns the native parameter types of one wrapped operation,
    /// one string per parameter, in call order, numbered 0 to 16 in declaration order.
    /// </summary>
    public class CI3DRenderEngine : CWrapperHelper, I3DRenderEngine
    {
        /// <summary>
        /// Raw native pointer, public and assigned directly by every constructor and by
        /// SetIFReference. No member in this class checks it for null or validity.
        /// </summary>
        public unsafe CalteVik.I3DRenderEngine * Reference;
        public unsafe CI3DRenderEngine()
            : base(true)
        {
            // Reference stays null until SetIFReference is called, so nothing may dereference it
            // before then.
            Reference = null;
        }
        public unsafe CI3DRenderEngine(IntPtr Arg)
            : base(true)
        {
            // The address is cast without any type or validity check, so it must point to a
            // CalteVik.I3DRenderEngine. IntPtr.Zero gives a null Reference.
            Reference = (CalteVik.I3DRenderEngine *)Arg.ToPointer();
        }
        public unsafe CI3DRenderEngine(CalteVik.I3DRenderEngine * Arg)
            : base(true)
        {
            Reference = Arg;
        }
        public unsafe void SetIFReference(CalteVik.I3DRenderEngine * Arg)
        {
            // This only reassigns the pointer. The previous native object is neither released nor
            // notified by this method.
            Reference = (CalteVik.I3DRenderEngine *)Arg;
        }

    /// <summary>
    /// An empty list means the operation takes no parameters. A new list is built on every call, so
    /// a caller may modify the result without affecting later calls.
    /// </summary>
    private List<String> Renderer3D0_Signature()
    {
        List<String> Signature = new List<String>();

        return Signature;
    }
    
    private List<String> SetProjection1_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        
        return Signature;
    }
    
    private List<String> DrawPoints3D2_Signature()
    {
        List<String> Signature = new List<String>();

        // Every Draw* signature starts with DrawHint. Here there are 5 entries: hint, float vector
        // by value, style, palette and a trailing float.
        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        // The strings are spelled exactly as the native type names, including the space in "> >".
        // Changing spacing or template arguments changes the returned value.
        Signature.Add("std::vector<float,std::allocator<float> >");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IColorPalette*");
        Signature.Add("float");
        
        return Signature;
    }
    
    private List<String> DrawLines3D3_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        // This is DrawPoints3D2 with a LineMode after the hint and an unsigned short vector
        // pointer after the style, giving 7 entries.
        Signature.Add("CalteVik::I3DRenderEngine::LineMode");
        Signature.Add("std::vector<float,std::allocator<float> >");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >*");
        Signature.Add("CalteVik::IColorPalette*");
        Signature.Add("float");
        
        return Signature;
    }
    
    private List<String> DrawTriangles3D4_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        // Unlike DrawLines3D3, no IColorPalette* follows the unsigned short vector pointer, so
        // there are 6 entries ending in float.
        Signature.Add("CalteVik::I3DRenderEngine::TriangleMode");
        Signature.Add("std::vector<float,std::allocator<float> >");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >*");
        Signature.Add("float");
        
        return Signature;
    }
    
    private List<String> DrawUserDefinedShape3D5_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("bool");
        Signature.Add("CalteVik::I3DRenderEngine::TriangleMode");
        // By-value and pointer vectors are mixed here. Entries 5 and 6 are by value, and entries 9
        // and 12 are pointers. There are 13 entries in total, with bools at positions 3 and 13.
        Signature.Add("std::vector<float,std::allocator<float> >");
        Signature.Add("std::vector<unsigned short,std::allocator<unsigned short> >");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CImageSettings*");
        Signature.Add("std::vector<float,std::allocator<float> >*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IColorPalette*");
        Signature.Add("std::vector<unsigned char,std::allocator<unsigned char> >*");
        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> DrawQuads3D6_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("CalteVik::I3DRenderEngine::QuadMode");
        Signature.Add("std::vector<float,std::allocator<float> >");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("float");
        
        return Signature;
    }
    
    private List<String> DrawEllipse3D7_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        // The three identical C3DPoint<float> entries are told apart only by position. Swapping
        // them still gives a well-formed list but describes a different call.
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::I3DProjection::BillboardMode");
        
        return Signature;
    }
    
    private List<String> DrawArc3D8_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::C3DPoint<float>");
        // DrawArc3D8 is DrawEllipse3D7 with two floats inserted after the three points, giving 9
        // entries against 7.
        Signature.Add("float");
        Signature.Add("float");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::I3DProjection::BillboardMode");
        
        return Signature;
    }
    
    private List<String> DrawSymbol3D9_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::ISymbolResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IStyleResource*");
        // The std::wstring text sits between the first two styles and the font, and the list has
        // 12 entries.
        Signature.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
        Signature.Add("CalteVik::IFontResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::I3DProjection::DefaultPlane");
        Signature.Add("CalteVik::I3DProjection::BillboardMode");
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::IColorPalette*");

        return Signature;
    }
    
    private List<String> DrawTexts3D10_Signature()
    {
        List<String> Signature = new List<String>();
        
        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
        Signature.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
        Signature.Add("std::vector<CalteVik::C3DPoint<float>,std::allocator<CalteVik::C3DPoint<float> > >");
        Signature.Add("CalteVik::IFontResource*");
        Signature.Add("CalteVik::IStyleResource*");
        // The alignment type comes from I2DRenderEngine, not from I3DRenderEngine.
        Signature.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
        Signature.Add("bool");
        Signature.Add("bool");

        return Signature;
    }
    
    private List<String> DrawTextsWithOffsets3D11_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
        Signature.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
        Signature.Add("std::vector<CalteVik::C3DPoint<float>,std::allocator<CalteVik::C3DPoint<float> > >");
        // Compared with DrawTexts3D10, this adds the CPoint<float> vector, a second
        // IStyleResource* and a trailing RenderTextOrientation, giving 12 entries against 9.
        Signature.Add("std::vector<CalteVik::CPoint<float>,std::allocator<CalteVik::CPoint<float> > >");
        Signature.Add("CalteVik::IFontResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
        Signature.Add("bool");
        Signature.Add("bool");
        Signature.Add("CalteVik::I2DRenderEngine::RenderTextOrientation");
        
        return Signature;
    }
    
    private List<String> DrawSurface3D12_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::IColorPalette*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IStyleResource*");
        // DrawSurface3DIndexed14 repeats this layout without the last bool, so there are 12
        // entries here and 11 there.
        Signature.Add("int");
        Signature.Add("bool");
        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> DrawSlices3D13_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        // The seven smart pointers share one declared type, so only their position tells them
        // apart. There are 11 entries in total.
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");        
        Signature.Add("CalteVik::IColorPalette*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("bool");
        
        return Signature;
    }
    
    private List<String> DrawSurface3DIndexed14_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::IColorPalette*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("int");
        Signature.Add("bool");

        return Signature;
    }
    
    private List<String> DrawCurve3D15_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::IColorPalette*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::ISymbolResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IStyleResource*");
        
        return Signature;
    }
    
    private List<String> GetSymbolExtent3D16_Signature()
    {
        List<String> Signature = new List<String>();

        // There is no DrawHint here. The list opens with four floats and has 11 entries.
        Signature.Add("float");
        Signature.Add("float");
        Signature.Add("float");
        Signature.Add("float");
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::ISymbolResource*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::I3DProjection::DefaultPlane");
        Signature.Add("CalteVik::I3DProjection::BillboardMode");
        Signature.Add("CalteVik::C3DPoint<float>");

        return Signature;
    }
    
    }
}
