/*
 * Wraps a native 3D render engine so that managed code can invoke its operations by name. Every
 * public method packs its arguments into an object array in parameter order and builds the native
 * parameter type list with the matching private signature method. It then hands the array, the
 * list, the operation name, its own MethodInfo and the expected managed and native return types,
 * together with Reference, to the inherited CallNative. After the call, each ref parameter is
 * reassigned from its array slot, so whatever that slot holds then reaches the caller, while
 * by-value arguments are never read back. Reference is the only state the methods share, and every
 * call passes it as it stands.
 */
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
        /// <summary>
        /// All three constructors pass true to the CWrapperHelper base constructor and differ only
        /// in what they store in Reference.
        /// </summary>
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
        /// <summary>
        /// The pointer is stored as given, so passing null gives the same state as the
        /// parameterless constructor.
        /// </summary>
        public unsafe CI3DRenderEngine(CalteVik.I3DRenderEngine * Arg)
            : base(true)
        {
            Reference = Arg;
        }
        /// <summary>
        /// Every wrapper reads Reference at the moment it runs, so calls after this assignment use
        /// the new pointer and earlier calls are unaffected.
        /// </summary>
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
    
    /// <summary>
    /// This list has one entry, the single smart pointer that SetProjection puts in __Args slot 0.
    /// In general, entry k of each list lines up with __Args slot k-1 in the wrapper that uses it.
    /// </summary>
    private List<String> SetProjection1_Signature()
    {
        List<String> Signature = new List<String>();

        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        
        return Signature;
    }
    
    /// <summary>
    /// Only DrawPoints3D uses this list. Its vector entry at position 2 pairs with the ref
    /// List&lt;float&gt; vertices in slot 1, and the trailing float pairs with fDepthOffset in slot
    /// 4.
    /// </summary>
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
        // Position 5 pairs with the ref List<ushort> pVertexIndices, which DrawLines3D keeps in
        // __Args slot 4. It is the only pointer-to-vector entry in this list.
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
        // Position 5 again pairs with pVertexIndices in slot 4, because DrawTriangles3D keeps the
        // same order as DrawLines3D up to this point.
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
        // Position 8 pairs with the ref pImageSettings in slot 7. It sits between the texture
        // smart pointer and the texture coordinate vector pointer.
        Signature.Add("CalteVik::CImageSettings*");
        Signature.Add("std::vector<float,std::allocator<float> >*");
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IColorPalette*");
        // Position 12 pairs with the ref pColorIndices in slot 11, and the final bool pairs with
        // bColorInterpolation in slot 12.
        Signature.Add("std::vector<unsigned char,std::allocator<unsigned char> >*");
        Signature.Add("bool");
        
        return Signature;
    }
    
    /// <summary>
    /// There are five entries, as in DrawPoints3D2, but a QuadMode follows the hint and there is no
    /// IColorPalette*, and DrawQuads3D takes no palette either.
    /// </summary>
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
        // The two style pointers at positions 5 and 6 pair with pIBorderStyle and pIFillStyle in
        // DrawEllipse3D, slots 4 and 5, in that order.
        Signature.Add("CalteVik::IStyleResource*");
        Signature.Add("CalteVik::IStyleResource*");
        // BillboardMode is declared under I3DProjection rather than I3DRenderEngine, and the same
        // holds for DefaultPlane in DrawSymbol3D9 and GetSymbolExtent3D16.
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
        // Compared with DrawEllipse3D7, the two styles move from positions 5 and 6 to positions 7
        // and 8. This matches the shift of pIBorderStyle and pIFillStyle to slots 6 and 7 in
        // DrawArc3D.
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
        // The second C3DPoint<float>, at position 11, pairs with Arg11, which DrawSymbol3D takes
        // by value. The one at position 2 pairs with the ref Arg2.
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::IColorPalette*");

        return Signature;
    }
    
    private List<String> DrawTexts3D10_Signature()
    {
        List<String> Signature = new List<String>();
        
        Signature.Add("CalteVik::I3DRenderEngine::DrawHint");
        // The wide string vector at position 2 pairs with the ref List<string> Arg2 in
        // DrawTexts3D. DrawTextsWithOffsets3D11 repeats this entry and the next two word for word.
        Signature.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
        Signature.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
        Signature.Add("std::vector<CalteVik::C3DPoint<float>,std::allocator<CalteVik::C3DPoint<float> > >");
        Signature.Add("CalteVik::IFontResource*");
        Signature.Add("CalteVik::IStyleResource*");
        // The alignment type comes from I2DRenderEngine, not from I3DRenderEngine.
        Signature.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
        // The two bools at positions 8 and 9 share a type, so only their order maps them to Arg8
        // and Arg9.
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
        // The five smart pointers at positions 2 to 6 share one declared type and map by position
        // to Arg2 through Arg6 of DrawSurface3D.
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
    
    /// <summary>
    /// There are nine entries: three smart pointers, a palette, then an IStyleResource*, an
    /// ISymbolResource* and two more IStyleResource*. The three styles are told apart only by
    /// position and map to Arg6, Arg8 and Arg9 of DrawCurve3D.
    /// </summary>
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
        // Position 5 pairs with the ref Arg5 in slot 4, and the C3DPoint<float> at position 11
        // pairs with the by-value Arg11 in slot 10.
        Signature.Add("CalteVik::C3DPoint<float>");
        Signature.Add("CalteVik::ISymbolResource*");
        Signature.Add("CalteVik::IStyleResource*");
        // Position 8 pairs with Arg8. Apart from the one in SetProjection, this is the only smart
        // pointer in this class that a wrapper takes by value.
        Signature.Add("CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>");
        Signature.Add("CalteVik::I3DProjection::DefaultPlane");
        Signature.Add("CalteVik::I3DProjection::BillboardMode");
        Signature.Add("CalteVik::C3DPoint<float>");

        return Signature;
    }
    

    /// <summary>
    /// This method takes no arguments, so __Args is empty and nothing is read back. The managed
    /// type handed to CallNative is CIRenderer, while the method returns the interface IRenderer.
    /// The cast succeeds for any object implementing IRenderer, passes null through as null, and
    /// throws InvalidCastException otherwise.
    /// </summary>
    public virtual unsafe IRenderer Renderer3D()
    {
       object[] __Args = new object[] { };
       object __RetVal = CallNative(Reference, "Renderer3D", Renderer3D0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIRenderer), "CalteVik::IRenderer*", __Args);
       return (IRenderer)__RetVal;
    }

    /// <summary>
    /// The smart pointer is passed by value and not read back. Because both return types are void,
    /// any value CallNative returns is discarded.
    /// </summary>
    public virtual unsafe void SetProjection(CSmartPtr_CBaseObject_IBaseObject sp3DProjection)
    {
       object[] __Args = new object[] { sp3DProjection };
       CallNative(Reference, "SetProjection", SetProjection1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    /// <summary>
    /// Slots follow parameter order: eDrawHint is 0, vertices 1, pIStyleResource 2, pIColorPalette
    /// 3 and fDepthOffset 4. Only the ref parameters in slots 1 to 3 are copied back after the
    /// call.
    /// </summary>
    public virtual unsafe void DrawPoints3D(DrawHint eDrawHint, ref List<float> vertices, ref IStyleResource pIStyleResource, ref IColorPalette pIColorPalette, float fDepthOffset)
    {
       object[] __Args = new object[] { eDrawHint, vertices, pIStyleResource, pIColorPalette, fDepthOffset };
       CallNative(Reference, "DrawPoints3D", DrawPoints3D2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       // These casts run after CallNative returns, from left to right. If a slot then held an
       // object of another type, an InvalidCastException would stop the line and leave the later
       // ref parameters unchanged.
       vertices = (List<float>)__Args[1]; pIStyleResource = (IStyleResource)__Args[2]; pIColorPalette = (IColorPalette)__Args[3];
    }

    /// <summary>
    /// Here eLineMode takes slot 1, so every later argument sits one slot further on than in
    /// DrawPoints3D: vertices at 2, the style at 3, pVertexIndices at 4, the palette at 5 and
    /// fDepthOffset at 6.
    /// </summary>
    public virtual unsafe void DrawLines3D(DrawHint eDrawHint, LineMode eLineMode, ref List<float> vertices, ref IStyleResource pIStyleResource, ref List<ushort> pVertexIndices, ref IColorPalette pIColorPalette, float fDepthOffset)
    {
       object[] __Args = new object[] { eDrawHint, eLineMode, vertices, pIStyleResource, pVertexIndices, pIColorPalette, fDepthOffset };
       CallNative(Reference, "DrawLines3D", DrawLines3D3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       vertices = (List<float>)__Args[2]; pIStyleResource = (IStyleResource)__Args[3]; pVertexIndices = (List<ushort>)__Args[4]; pIColorPalette = (IColorPalette)__Args[5];
    }

    /// <summary>
    /// The slot layout matches DrawLines3D through slot 4, and fDepthOffset is at slot 5 because
    /// there is no palette. The ref vertices, style and indices come back from slots 2, 3 and 4.
    /// </summary>
    public virtual unsafe void DrawTriangles3D(DrawHint eDrawHint, TriangleMode eTriangleMode, ref List<float> vertices, ref IStyleResource pIStyleResource, ref List<ushort> pVertexIndices, float fDepthOffset)
    {
       object[] __Args = new object[] { eDrawHint, eTriangleMode, vertices, pIStyleResource, pVertexIndices, fDepthOffset };
       CallNative(Reference, "DrawTriangles3D", DrawTriangles3D4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       vertices = (List<float>)__Args[2]; pIStyleResource = (IStyleResource)__Args[3]; pVertexIndices = (List<ushort>)__Args[4];
    }

    /// <summary>
    /// There are thirteen slots in parameter order. The four by-value arguments are eDrawHint,
    /// bForceGLLegacyMode, eTriangleMode and bColorInterpolation, at slots 0, 2, 3 and 12, and none
    /// of them is read back. The nine ref parameters come back from slot 1 and slots 4 through 11.
    /// </summary>
    public virtual unsafe void DrawUserDefinedShape3D(DrawHint eDrawHint, ref CSmartPtr_CBaseObject_IBaseObject sp3DShape, bool bForceGLLegacyMode, TriangleMode eTriangleMode, ref List<float> vertices, ref List<ushort> vertexIndices, ref CSmartPtr_CBaseObject_IBaseObject TextureData, ref CImageSettings pImageSettings, ref List<float> pTexCoords, ref IStyleResource pIStyleResource, ref IColorPalette pIColorPalette, ref List<sbyte> pColorIndices, bool bColorInterpolation)
    {
       object[] __Args = new object[] { eDrawHint, sp3DShape, bForceGLLegacyMode, eTriangleMode, vertices, vertexIndices, TextureData, pImageSettings, pTexCoords, pIStyleResource, pIColorPalette, pColorIndices, bColorInterpolation };
       CallNative(Reference, "DrawUserDefinedShape3D", DrawUserDefinedShape3D5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       sp3DShape = (CSmartPtr_CBaseObject_IBaseObject)__Args[1]; vertices = (List<float>)__Args[4]; vertexIndices = (List<ushort>)__Args[5]; TextureData = (CSmartPtr_CBaseObject_IBaseObject)__Args[6]; pImageSettings = (CImageSettings)__Args[7]; pTexCoords = (List<float>)__Args[8]; pIStyleResource = (IStyleResource)__Args[9]; pIColorPalette = (IColorPalette)__Args[10]; pColorIndices = (List<sbyte>)__Args[11];
    }

    /// <summary>
    /// eQuadMode at slot 1 shifts vertices and the style to slots 2 and 3, the only two values
    /// copied back. fDepthOffset in slot 4 is not copied back.
    /// </summary>
    public virtual unsafe void DrawQuads3D(DrawHint eDrawHint, QuadMode eQuadMode, ref List<float> vertices, ref IStyleResource pIStyleResource, float fDepthOffset)
    {
       object[] __Args = new object[] { eDrawHint, eQuadMode, vertices, pIStyleResource, fDepthOffset };
       CallNative(Reference, "DrawQuads3D", DrawQuads3D6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       vertices = (List<float>)__Args[2]; pIStyleResource = (IStyleResource)__Args[3];
    }

    /// <summary>
    /// The centre and both axis vectors are passed by value in slots 1 to 3 and never read back.
    /// Only the border and fill styles, in slots 4 and 5, return to the caller.
    /// </summary>
    public virtual unsafe void DrawEllipse3D(DrawHint eDrawHint, C3DPoint_float worldCenter, C3DPoint_float worldVectorAxis1, C3DPoint_float worldVectorAxis2, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, BillboardMode eBillboardMode)
    {
       object[] __Args = new object[] { eDrawHint, worldCenter, worldVectorAxis1, worldVectorAxis2, pIBorderStyle, pIFillStyle, eBillboardMode };
       CallNative(Reference, "DrawEllipse3D", DrawEllipse3D7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       pIBorderStyle = (IStyleResource)__Args[4]; pIFillStyle = (IStyleResource)__Args[5];
    }

    /// <summary>
    /// The start and span angles in slots 4 and 5 are by value. They push the styles to slots 6 and
    /// 7 and eBillboardMode to slot 8.
    /// </summary>
    public virtual unsafe void DrawArc3D(DrawHint eDrawHint, C3DPoint_float worldCenter, C3DPoint_float worldVectorAxis1, C3DPoint_float worldVectorAxis2, float fStartAngle, float fSpanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, BillboardMode eBillboardMode)
    {
       object[] __Args = new object[] { eDrawHint, worldCenter, worldVectorAxis1, worldVectorAxis2, fStartAngle, fSpanAngle, pIBorderStyle, pIFillStyle, eBillboardMode };
       CallNative(Reference, "DrawArc3D", DrawArc3D8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       pIBorderStyle = (IStyleResource)__Args[6]; pIFillStyle = (IStyleResource)__Args[7];
    }

    /// <summary>
    /// Arg n lives in slot n-1. Arg1, Arg9, Arg10 and Arg11 are by value and not read back, so the
    /// two points behave differently: Arg2 in slot 1 returns to the caller, but Arg11 in slot 10
    /// does not. Arg6 is a string, so whatever string or null the slot holds after the call
    /// replaces the caller's text.
    /// </summary>
    public virtual unsafe void DrawSymbol3D(DrawHint Arg1, ref C3DPoint_float Arg2, ref ISymbolResource Arg3, ref IStyleResource Arg4, ref IStyleResource Arg5, ref string Arg6, ref IFontResource Arg7, ref IStyleResource Arg8, DefaultPlane Arg9, BillboardMode Arg10, C3DPoint_float Arg11, ref IColorPalette Arg12)
    {
       object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9, Arg10, Arg11, Arg12 };
       CallNative(Reference, "DrawSymbol3D", DrawSymbol3D9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       Arg2 = (C3DPoint_float)__Args[1]; Arg3 = (ISymbolResource)__Args[2]; Arg4 = (IStyleResource)__Args[3]; Arg5 = (IStyleResource)__Args[4]; Arg6 = (string)__Args[5]; Arg7 = (IFontResource)__Args[6]; Arg8 = (IStyleResource)__Args[7]; Arg12 = (IColorPalette)__Args[11];
    }

    /// <summary>
    /// Arg2 to Arg6 come back from slots 1 to 5. The alignment and the two bools in slots 6 to 8
    /// are by value.
    /// </summary>
    public virtual unsafe void DrawTexts3D(DrawHint Arg1, ref List<string> Arg2, ref List<CRect_float> Arg3, ref List<C3DPoint_float> Arg4, ref IFontResource Arg5, ref IStyleResource Arg6, RenderTextAlignment Arg7, bool Arg8, bool Arg9)
    {
       object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9 };
       CallNative(Reference, "DrawTexts3D", DrawTexts3D10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       Arg2 = (List<string>)__Args[1]; Arg3 = (List<CRect_float>)__Args[2]; Arg4 = (List<C3DPoint_float>)__Args[3]; Arg5 = (IFontResource)__Args[4]; Arg6 = (IStyleResource)__Args[5];
    }

    /// <summary>
    /// Arg2 to Arg8 come back from slots 1 to 7, including the extra CPoint_float list and the
    /// second style. Arg9 to Arg12 are by value.
    /// </summary>
    public virtual unsafe void DrawTextsWithOffsets3D(DrawHint Arg1, ref List<string> Arg2, ref List<CRect_float> Arg3, ref List<C3DPoint_float> Arg4, ref List<CPoint_float> Arg5, ref IFontResource Arg6, ref IStyleResource Arg7, ref IStyleResource Arg8, RenderTextAlignment Arg9, bool Arg10, bool Arg11, RenderTextOrientation Arg12)
    {
       object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9, Arg10, Arg11, Arg12 };
       CallNative(Reference, "DrawTextsWithOffsets3D", DrawTextsWithOffsets3D11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       Arg2 = (List<string>)__Args[1]; Arg3 = (List<CRect_float>)__Args[2]; Arg4 = (List<C3DPoint_float>)__Args[3]; Arg5 = (List<CPoint_float>)__Args[4]; Arg6 = (IFontResource)__Args[5]; Arg7 = (IStyleResource)__Args[6]; Arg8 = (IStyleResource)__Args[7];
    }

    /// <summary>
    /// Arg2 to Arg9 come back from slots 1 to 8. The int and the two bools in slots 9 to 11 are by
    /// value.
    /// </summary>
    public virtual unsafe void DrawSurface3D(DrawHint Arg1, ref CSmartPtr_CBaseObject_IBaseObject Arg2, ref CSmartPtr_CBaseObject_IBaseObject Arg3, ref CSmartPtr_CBaseObject_IBaseObject Arg4, ref CSmartPtr_CBaseObject_IBaseObject Arg5, ref CSmartPtr_CBaseObject_IBaseObject Arg6, ref IColorPalette Arg7, ref IStyleResource Arg8, ref IStyleResource Arg9, int Arg10, bool Arg11, bool Arg12)
    {
       object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9, Arg10, Arg11, Arg12 };
       CallNative(Reference, "DrawSurface3D", DrawSurface3D12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       Arg2 = (CSmartPtr_CBaseObject_IBaseObject)__Args[1]; Arg3 = (CSmartPtr_CBaseObject_IBaseObject)__Args[2]; Arg4 = (CSmartPtr_CBaseObject_IBaseObject)__Args[3]; Arg5 = (CSmartPtr_CBaseObject_IBaseObject)__Args[4]; Arg6 = (CSmartPtr_CBaseObject_IBaseObject)__Args[5]; Arg7 = (IColorPalette)__Args[6]; Arg8 = (IStyleResource)__Args[7]; Arg9 = (IStyleResource)__Args[8];
    }

    /// <summary>
    /// Seven smart pointers, a palette and a style, Arg2 to Arg10, come back from slots 1 to 9.
    /// Only Arg1 and the bool Arg11 are by value.
    /// </summary>
    public virtual unsafe void DrawSlices3D(DrawHint Arg1, ref CSmartPtr_CBaseObject_IBaseObject Arg2, ref CSmartPtr_CBaseObject_IBaseObject Arg3, ref CSmartPtr_CBaseObject_IBaseObject Arg4, ref CSmartPtr_CBaseObject_IBaseObject Arg5, ref CSmartPtr_CBaseObject_IBaseObject Arg6, ref CSmartPtr_CBaseObject_IBaseObject Arg7, ref CSmartPtr_CBaseObject_IBaseObject Arg8, ref IColorPalette Arg9, ref IStyleResource Arg10, bool Arg11)
    {
       object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9, Arg10, Arg11 };
       CallNative(Reference, "DrawSlices3D", DrawSlices3D13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       Arg2 = (CSmartPtr_CBaseObject_IBaseObject)__Args[1]; Arg3 = (CSmartPtr_CBaseObject_IBaseObject)__Args[2]; Arg4 = (CSmartPtr_CBaseObject_IBaseObject)__Args[3]; Arg5 = (CSmartPtr_CBaseObject_IBaseObject)__Args[4]; Arg6 = (CSmartPtr_CBaseObject_IBaseObject)__Args[5]; Arg7 = (CSmartPtr_CBaseObject_IBaseObject)__Args[6]; Arg8 = (CSmartPtr_CBaseObject_IBaseObject)__Args[7]; Arg9 = (IColorPalette)__Args[8]; Arg10 = (IStyleResource)__Args[9];
    }

    /// <summary>
    /// Slots and read-back are the same as in DrawSurface3D, except that the array ends at slot 10
    /// with one bool instead of two.
    /// </summary>
    public virtual unsafe void DrawSurface3DIndexed(DrawHint Arg1, ref CSmartPtr_CBaseObject_IBaseObject Arg2, ref CSmartPtr_CBaseObject_IBaseObject Arg3, ref CSmartPtr_CBaseObject_IBaseObject Arg4, ref CSmartPtr_CBaseObject_IBaseObject Arg5, ref CSmartPtr_CBaseObject_IBaseObject Arg6, ref IColorPalette Arg7, ref IStyleResource Arg8, ref IStyleResource Arg9, int Arg10, bool Arg11)
    {
       object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9, Arg10, Arg11 };
       CallNative(Reference, "DrawSurface3DIndexed", DrawSurface3DIndexed14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       Arg2 = (CSmartPtr_CBaseObject_IBaseObject)__Args[1]; Arg3 = (CSmartPtr_CBaseObject_IBaseObject)__Args[2]; Arg4 = (CSmartPtr_CBaseObject_IBaseObject)__Args[3]; Arg5 = (CSmartPtr_CBaseObject_IBaseObject)__Args[4]; Arg6 = (CSmartPtr_CBaseObject_IBaseObject)__Args[5]; Arg7 = (IColorPalette)__Args[6]; Arg8 = (IStyleResource)__Args[7]; Arg9 = (IStyleResource)__Args[8];
    }

    /// <summary>
    /// Every parameter except Arg1 is ref, so all eight values in slots 1 to 8 are copied back.
    /// </summary>
    public virtual unsafe void DrawCurve3D(DrawHint Arg1, ref CSmartPtr_CBaseObject_IBaseObject Arg2, ref CSmartPtr_CBaseObject_IBaseObject Arg3, ref CSmartPtr_CBaseObject_IBaseObject Arg4, ref IColorPalette Arg5, ref IStyleResource Arg6, ref ISymbolResource Arg7, ref IStyleResource Arg8, ref IStyleResource Arg9)
    {
       object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9 };
       CallNative(Reference, "DrawCurve3D", DrawCurve3D15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       Arg2 = (CSmartPtr_CBaseObject_IBaseObject)__Args[1]; Arg3 = (CSmartPtr_CBaseObject_IBaseObject)__Args[2]; Arg4 = (CSmartPtr_CBaseObject_IBaseObject)__Args[3]; Arg5 = (IColorPalette)__Args[4]; Arg6 = (IStyleResource)__Args[5]; Arg7 = (ISymbolResource)__Args[6]; Arg8 = (IStyleResource)__Args[7]; Arg9 = (IStyleResource)__Args[8];
    }

    /// <summary>
    /// The four ref floats are boxed into slots 0 to 3 and unboxed afterwards. An unboxing cast to
    /// float needs a boxed float, so a boxed double or int in those slots would throw
    /// InvalidCastException, and a null would throw NullReferenceException. Arg8 to Arg11 are by
    /// value and are not read back.
    /// </summary>
    public virtual unsafe void GetSymbolExtent3D(ref float Arg1, ref float Arg2, ref float Arg3, ref float Arg4, ref C3DPoint_float Arg5, ref ISymbolResource Arg6, ref IStyleResource Arg7, CSmartPtr_CBaseObject_IBaseObject Arg8, DefaultPlane Arg9, BillboardMode Arg10, C3DPoint_float Arg11)
    {
       object[] __Args = new object[] { Arg1, Arg2, Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9, Arg10, Arg11 };
       CallNative(Reference, "GetSymbolExtent3D", GetSymbolExtent3D16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
       // The floats are read back before Arg5, Arg6 and Arg7, so a failed float cast leaves those
       // three, and any later floats, unchanged.
       Arg1 = (float)__Args[0]; Arg2 = (float)__Args[1]; Arg3 = (float)__Args[2]; Arg4 = (float)__Args[3]; Arg5 = (C3DPoint_float)__Args[4]; Arg6 = (ISymbolResource)__Args[5]; Arg7 = (IStyleResource)__Args[6];
    }
    }
}
