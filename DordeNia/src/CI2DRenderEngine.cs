/*
 * Wraps a native two-dimensional render engine behind the I2DRenderEngine interface, sending every
 * operation through the inherited CallNative helper. Each public operation boxes its arguments
 * into an object array. It passes that array to CallNative with the stored Reference, the native
 * operation name, a freshly built list of native parameter type spellings, its own MethodBase, and
 * the expected managed and native return types. It then copies selected array slots back into its
 * ref parameters. The signature helpers are private, and within this class each is called by
 * exactly one wrapper. Whatever Reference holds when a wrapper runs is what CallNative receives,
 * so a constructor or SetIFReference decides which native engine the calls reach.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using CalteVik;

namespace DordeNia {
    /// <summary>
    /// Managed handle for a native render engine. No member of this class dereferences Reference;
    /// the methods below only list the native parameter types of each wrapped operation.
    /// </summary>
    public class CI2DRenderEngine : CWrapperHelper , I2DRenderEngine {

        /// <summary>
        /// Raw native address. It is null after the default constructor. Holding it does not keep
        /// the native object alive, and the wrapper never checks it.
        /// </summary>
        public unsafe CalteVik.I2DRenderEngine* Reference;

        /* Default Constructor */
        unsafe public CI2DRenderEngine(){
            // Assigning null cannot throw. The guard keeps every constructor in the same shape, so
            // any failure disposes the wrapper before the exception leaves.
            try {
                Reference = null;
            }
            catch(Exception){
                Dispose();
                // A bare throw rethrows the original exception with its stack trace intact.
                throw;
            }
        }
        
        /* Construct from reference (Pointer to native instance) */
        unsafe public CI2DRenderEngine(System.IntPtr Arg){
            try {
                // ToPointer does no validation. IntPtr.Zero gives a null Reference, and any other
                // value is taken as an engine address as it stands.
                Reference = (CalteVik.I2DRenderEngine*) Arg.ToPointer();
            }
            catch(Exception){
                Dispose();
                throw;
            }
        }
            
        /* Construct from reference (Pointer to native instance) */
        unsafe public CI2DRenderEngine(CalteVik.I2DRenderEngine* Arg){
            try {
                // The pointer is copied as is, with no null check, so a null argument gives the
                // same state as the default constructor.
                Reference = Arg;
            }
            catch(Exception){
                Dispose();
                throw;
            }
        }
        /// <summary>
        /// Overwrites the stored address in place. The previous pointer is dropped and nothing is
        /// released, so the caller decides what becomes of the old native object.
        /// </summary>
        unsafe public void SetIFReference(CalteVik.I2DRenderEngine* Arg){
            // Each wrapper reads Reference when it runs rather than keeping its own copy, so a
            // pointer set here applies from the next wrapper call onward.
            Reference = Arg;
        }
        /// <summary>
        /// An empty list means the native operation takes no arguments. The number in each method
        /// name counts the operations in order, 0 through 32, and keeps same-named overloads apart.
        /// </summary>
        List<string> Renderer0_Signature(){
            // Renderer() pairs this empty list with an empty __Args array, so both stay at zero
            // entries.
            List<string> l = new List<string>();
            return l;
        }
        /// <summary>
        /// Entries are native C++ type spellings in parameter order, written out with full std
        /// template arguments. A new list is built on every call, so a caller may change it without
        /// affecting later calls.
        /// </summary>
        List<string> DrawPolyline1_Signature() {
            List<string> l = new List<string>();
                // DrawPolyline fills this slot with a List<float>, and the wrapper neither checks
                // the list's length nor groups its floats, so a list of any count is handed on as
                // it is.
                l.Add("std::vector<float,std::allocator<float> >");
                l.Add("CalteVik::IStyleResource*");
                // Matches the LineJoinStyle that DrawPolyline takes by value, which is why that
                // wrapper copies back slots 0 and 1 but not slot 2.
                l.Add("CalteVik::I2DRenderEngine::LineJoinStyle");
            return l;
        }
        /// <summary>
        /// DrawLines2 and DrawPoints3 build identical two-entry lists, so the native name string
        /// each wrapper passes, "DrawLines" or "DrawPoints", is what tells those two calls apart.
        /// </summary>
        List<string> DrawLines2_Signature() {
            List<string> l = new List<string>();
                l.Add("std::vector<float,std::allocator<float> >");
                l.Add("CalteVik::IStyleResource*");
            return l;
        }
        List<string> DrawPoints3_Signature() {
            List<string> l = new List<string>();
                l.Add("std::vector<float,std::allocator<float> >");
                l.Add("CalteVik::IStyleResource*");
            return l;
        }
        /// <summary>
        /// DrawRect4 and DrawRect5 share a native name and differ only in the trailing int. The
        /// numeric suffix alone tells the two overloads apart.
        /// </summary>
        List<string> DrawRect4_Signature() {
            List<string> l = new List<string>();
                // The managed DrawRect overloads fill this slot with a CRect_float taken by ref,
                // while the native entry names the rectangle by value rather than by pointer.
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
                // Corresponds to the Int32 iPenWidth of the four-argument DrawRect, which is
                // passed by value and so is not written back after the call.
                l.Add("int");
            return l;
        }
        List<string> DrawRect5_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
            return l;
        }
        /// <summary>
        /// Builds the same three entries as DrawRect5, so only the native name "DrawEllipse"
        /// separates the two requests.
        /// </summary>
        List<string> DrawEllipse6_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
            return l;
        }
        /// <summary>
        /// Two floats follow the rectangle. The last parameter is a CRect pointer, unlike the
        /// by-value rectangles elsewhere in this list.
        /// </summary>
        List<string> DrawArc7_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
                l.Add("float");
                l.Add("float");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
                // The managed DrawArc sends pAdjustedRect through this slot, at index 5, and reads
                // it back from the same index once the call returns.
                l.Add("CalteVik::CRect<float>*");
            return l;
        }
        List<string> DrawArcSegment8_Signature() {
            List<string> l = new List<string>();
                // The first rectangle receives innerRect and the second outerRect. Both share one
                // spelling, so swapping the wrapper's argument order would still match this list.
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::CRect<float>");
                l.Add("float");
                l.Add("float");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
            return l;
        }
        List<string> DrawPolygon9_Signature() {
            List<string> l = new List<string>();
                l.Add("std::vector<float,std::allocator<float> >");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
                // ePolygonMode is passed by value, so DrawPolygon copies back only slots 0 to 2.
                l.Add("CalteVik::I2DRenderEngine::PolygonMode");
            return l;
        }
        /// <summary>
        /// Takes a single CPoint. DrawSymbols11 puts a flat float vector in the same position and
        /// is otherwise identical, entry for entry.
        /// </summary>
        List<string> DrawSymbol10_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::CPoint<float>");
                l.Add("CalteVik::ISymbolResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
                // Token reaches this slot as a managed String, and a null Token simply sits in the
                // argument array as null because the wrapper makes no check before the call.
                l.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
                // Matches dAngle, which DrawSymbol and DrawSymbols both take by value and never
                // read back.
                l.Add("double");
            return l;
        }
        List<string> DrawSymbols11_Signature() {
            List<string> l = new List<string>();
                l.Add("std::vector<float,std::allocator<float> >");
                l.Add("CalteVik::ISymbolResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("double");
            return l;
        }
        /// <summary>
        /// Four plain floats lead here, where the drawing calls take a point or a rectangle.
        /// </summary>
        List<string> GetSymbolExtent12_Signature() {
            List<string> l = new List<string>();
                // The four floats line up with dLeft, dRight, dTop and dBottom in that order, so
                // the horizontal pair comes first and the vertical pair second, not left, top,
                // right, bottom.
                l.Add("float");
                l.Add("float");
                l.Add("float");
                l.Add("float");
                l.Add("CalteVik::ISymbolResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("double");
            return l;
        }
        List<string> DrawTexts13_Signature() {
            List<string> l = new List<string>();
                // This fully spelled vector of wide strings corresponds to the managed
                // List<string> texts, and the same spelling recurs in the DrawTextsWithOffsets14,
                // GetTextExtents16, GetTextFullExtents17 and GetBoundingRects18 lists.
                l.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
                l.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
                // The two bools carry bWrap and then bClip. Because both are bool, reversing them
                // in a wrapper would still match this list while swapping their meanings.
                l.Add("bool");
                l.Add("bool");
            return l;
        }
        /// <summary>
        /// Differs from DrawTexts13 by a vector of CPoint offsets, a second style pointer and a
        /// trailing orientation. The text, rectangle and alignment entries keep the same relative
        /// order.
        /// </summary>
        List<string> DrawTextsWithOffsets14_Signature() {
            List<string> l = new List<string>();
                l.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
                l.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
                // The offsets vector sits third, after the rectangles, following the managed
                // parameter order texts, rects, offsets.
                l.Add("std::vector<CalteVik::CPoint<float>,std::allocator<CalteVik::CPoint<float> > >");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
                l.Add("bool");
                l.Add("bool");
                // eTextOrientation comes last and by value, so DrawTextsWithOffsets copies back
                // only slots 0 to 5.
                l.Add("CalteVik::I2DRenderEngine::RenderTextOrientation");
            return l;
        }
        List<string> DrawTextInParallelogram15_Signature() {
            List<string> l = new List<string>();
                l.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
                // The three points arrive as TopLeft, TopRight and BottomLeft, and no fourth
                // corner is passed.
                l.Add("CalteVik::CPoint<float>");
                l.Add("CalteVik::CPoint<float>");
                l.Add("CalteVik::CPoint<float>");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
            return l;
        }
        List<string> GetTextExtents16_Signature() {
            List<string> l = new List<string>();
                // The sizes vector precedes the texts, so in GetTextExtents slot 0 holds sizes and
                // slot 1 holds texts.
                l.Add("std::vector<CalteVik::CSize<float>,std::allocator<CalteVik::CSize<float> > >");
                l.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
                l.Add("CalteVik::IFontResource*");
            return l;
        }
        /// <summary>
        /// Extends GetTextExtents16 with two trailing float vectors. The first three entries match
        /// it exactly.
        /// </summary>
        List<string> GetTextFullExtents17_Signature() {
            List<string> l = new List<string>();
                l.Add("std::vector<CalteVik::CSize<float>,std::allocator<CalteVik::CSize<float> > >");
                l.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
                l.Add("CalteVik::IFontResource*");
                // leftOffsets takes the first trailing float vector and rightOffsets the second,
                // and both are copied back from slots 3 and 4.
                l.Add("std::vector<float,std::allocator<float> >");
                l.Add("std::vector<float,std::allocator<float> >");
            return l;
        }
        List<string> GetBoundingRects18_Signature() {
            List<string> l = new List<string>();
                // The two rectangle vectors share one spelling: the first carries boundingRects
                // and the second, after texts, carries rects.
                l.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
                l.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
                l.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
                l.Add("bool");
                l.Add("bool");
            return l;
        }
        List<string> DrawImage19_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::CImageSettings");
                // bPremultiplied, the ImageSourceFormat, iWidth and iHeight are all passed by
                // value, so DrawImage writes back only destRect and destSettings.
                l.Add("bool");
                l.Add("CalteVik::I2DRenderEngine::ImageSourceFormat");
                l.Add("int");
                l.Add("int");
                // pData fills the last slot and is not a ref parameter, so the wrapper never reads
                // slot 6 back.
                l.Add("CalteVik::CMemoryPointer<char>");
            return l;
        }
        List<string> SetClipRect20_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
                // ClippingOperation is passed by value in all three clip wrappers, so each reads
                // back only its rectangle arguments.
                l.Add("CalteVik::I2DRenderEngine::ClippingOperation");
            return l;
        }
        /// <summary>
        /// Adds a vector of rectangles between the outer rectangle and the clipping operation that
        /// SetClipRect20 takes.
        /// </summary>
        List<string> SetClipInversRectZones21_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
                l.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
                l.Add("CalteVik::I2DRenderEngine::ClippingOperation");
            return l;
        }
        List<string> SetClipEllipse22_Signature() {
            // Identical to SetClipRect20, so the native name "SetClipEllipse" alone separates the
            // two requests.
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::I2DRenderEngine::ClippingOperation");
            return l;
        }
        /// <summary>
        /// SaveState and RestoreState take no arguments, and their wrappers return a bool unboxed
        /// from the CallNative result.
        /// </summary>
        List<string> SaveState23_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> RestoreState24_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> SetTransform25_Signature() {
            List<string> l = new List<string>();
                // vMatrix fills this single entry, and the wrapper does not check how many floats
                // the list holds.
                l.Add("std::vector<float,std::allocator<float> >");
            return l;
        }
        List<string> ResetTransform26_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        /// <summary>
        /// A display surface pointer sits between two rectangles of the same type, so their order
        /// in this list is the only thing that distinguishes them.
        /// </summary>
        List<string> Blit27_Signature() {
            List<string> l = new List<string>();
                // destinationRect comes first and sourceRect last, with the display surface
                // between them, and the wrapper passes and reads back all three in that order.
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::IChartDisplaySurface*");
                l.Add("CalteVik::CRect<float>");
            return l;
        }
        List<string> GetMaxImageDataSize28_Signature() {
            List<string> l = new List<string>();
                // The two ints carry iMaxWidth and iMaxHeight, which GetMaxImageDataSize passes by
                // ref and reads back from slots 0 and 1.
                l.Add("int");
                l.Add("int");
            return l;
        }
        /// <summary>
        /// The four capability queries, suffixes 29 through 32, all take no arguments, and each of
        /// their wrappers returns a bool.
        /// </summary>
        List<string> CanHandleIndexedImageData29_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> CanHandleFloatIndexedImageData30_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> IsVectorGraphic31_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> CanBitmapExport32_Signature(){
            List<string> l = new List<string>();
            return l;
        }

        public virtual unsafe IRenderer Renderer()
        {
            // An empty array matches the empty Renderer0 list.
            object[] __Args = new object[] { };
            // typeof(CIRenderer) and "CalteVik::IRenderer*" name the managed and native return
            // types. MethodInfo.GetCurrentMethod supplies this wrapper's own MethodBase, which
            // differs between overloads even where the native name is shared.
            object __RetVal = CallNative(Reference, "Renderer", Renderer0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CIRenderer), "CalteVik::IRenderer*", __Args);
            // A null result passes through this cast as null, while an object that does not
            // implement IRenderer throws InvalidCastException here.
            return (IRenderer)__RetVal;
        }

        public virtual unsafe void DrawPolyline(ref List<float> vertices, ref IStyleResource pIStyleResource, LineJoinStyle eJoinStyle)
        {
            // eJoinStyle is boxed into slot 2, and the list and style references go in as slots 0
            // and 1.
            object[] __Args = new object[] { vertices, pIStyleResource, eJoinStyle };
            CallNative(Reference, "DrawPolyline", DrawPolyline1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Reassigning from the array lets a different object, if one ends up in slot 0 or 1,
            // reach the caller. If a slot still holds the same reference, the caller's variable is
            // left pointing where it did.
            vertices = (List<float>)__Args[0]; pIStyleResource = (IStyleResource)__Args[1];
        }

        public virtual unsafe void DrawLines(ref List<float> vertices, ref IStyleResource pIStyleResource)
        {
            object[] __Args = new object[] { vertices, pIStyleResource };
            CallNative(Reference, "DrawLines", DrawLines2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            vertices = (List<float>)__Args[0]; pIStyleResource = (IStyleResource)__Args[1];
        }

        public virtual unsafe void DrawPoints(ref List<float> vertices, ref IStyleResource pIStyleResource)
        {
            object[] __Args = new object[] { vertices, pIStyleResource };
            CallNative(Reference, "DrawPoints", DrawPoints3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Same copy-back as DrawPolyline. With no trailing by-value argument, both slots are
            // read back.
            vertices = (List<float>)__Args[0]; pIStyleResource = (IStyleResource)__Args[1];
        }

        public virtual unsafe void DrawRect(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle)
        {
            object[] __Args = new object[] { rect, pIBorderStyle, pIFillStyle };
            // The three-argument overload sends DrawRect5, the list without the trailing int.
            // Using DrawRect4 here would hand CallNative a list one entry longer than __Args.
            CallNative(Reference, "DrawRect", DrawRect5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            rect = (CRect_float)__Args[0]; pIBorderStyle = (IStyleResource)__Args[1]; pIFillStyle = (IStyleResource)__Args[2];
        }

        public virtual unsafe void DrawRect(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, Int32 iPenWidth)
        {
            object[] __Args = new object[] { rect, pIBorderStyle, pIFillStyle, iPenWidth };
            // The four-argument overload sends DrawRect4, whose fourth entry, int, matches the
            // boxed iPenWidth in slot 3.
            CallNative(Reference, "DrawRect", DrawRect4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            rect = (CRect_float)__Args[0]; pIBorderStyle = (IStyleResource)__Args[1]; pIFillStyle = (IStyleResource)__Args[2];
        }

        public virtual unsafe void DrawEllipse(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle)
        {
            object[] __Args = new object[] { rect, pIBorderStyle, pIFillStyle };
            CallNative(Reference, "DrawEllipse", DrawEllipse6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            rect = (CRect_float)__Args[0]; pIBorderStyle = (IStyleResource)__Args[1]; pIFillStyle = (IStyleResource)__Args[2];
        }

        public virtual unsafe void DrawArc(ref CRect_float rect, float startAngle, float spanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref CRect_float pAdjustedRect)
        {
            // startAngle and spanAngle are boxed into slots 1 and 2, between the rectangle and the
            // styles, so the copy-back below skips those indices.
            object[] __Args = new object[] { rect, startAngle, spanAngle, pIBorderStyle, pIFillStyle, pAdjustedRect };
            CallNative(Reference, "DrawArc", DrawArc7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slots 0, 3, 4 and 5 are read back. Reordering the parameters means moving these
            // indices with them, or a cast may meet an object of the wrong type.
            rect = (CRect_float)__Args[0]; pIBorderStyle = (IStyleResource)__Args[3]; pIFillStyle = (IStyleResource)__Args[4]; pAdjustedRect = (CRect_float)__Args[5];
        }

        public virtual unsafe void DrawArcSegment(ref CRect_float innerRect, ref CRect_float outerRect, float startAngle, float spanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle)
        {
            object[] __Args = new object[] { innerRect, outerRect, startAngle, spanAngle, pIBorderStyle, pIFillStyle };
            CallNative(Reference, "DrawArcSegment", DrawArcSegment8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Here the by-value angles occupy slots 2 and 3, so only slots 0, 1, 4 and 5 are read
            // back.
            innerRect = (CRect_float)__Args[0]; outerRect = (CRect_float)__Args[1]; pIBorderStyle = (IStyleResource)__Args[4]; pIFillStyle = (IStyleResource)__Args[5];
        }

        public virtual unsafe void DrawPolygon(ref List<float> vertices, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, PolygonMode ePolygonMode)
        {
            object[] __Args = new object[] { vertices, pIBorderStyle, pIFillStyle, ePolygonMode };
            CallNative(Reference, "DrawPolygon", DrawPolygon9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // ePolygonMode in slot 3 is passed by value and is not read back.
            vertices = (List<float>)__Args[0]; pIBorderStyle = (IStyleResource)__Args[1]; pIFillStyle = (IStyleResource)__Args[2];
        }

        public virtual unsafe void DrawSymbol(ref CPoint_float point, ref ISymbolResource pISymbolResource, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref String Token, ref IFontResource pIFontResource, ref IStyleResource pITokenStyle, Double dAngle)
        {
            // Eight values go in, in the order of the DrawSymbol10 entries, with dAngle boxed
            // last.
            object[] __Args = new object[] { point, pISymbolResource, pIBorderStyle, pIFillStyle, Token, pIFontResource, pITokenStyle, dAngle };
            CallNative(Reference, "DrawSymbol", DrawSymbol10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slots 0 to 6 are read back, but slot 7, the by-value dAngle, is not.
            point = (CPoint_float)__Args[0]; pISymbolResource = (ISymbolResource)__Args[1]; pIBorderStyle = (IStyleResource)__Args[2]; pIFillStyle = (IStyleResource)__Args[3]; Token = (String)__Args[4]; pIFontResource = (IFontResource)__Args[5]; pITokenStyle = (IStyleResource)__Args[6];
        }

        public virtual unsafe void DrawSymbols(ref List<float> vertices, ref ISymbolResource pISymbolResource, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref String Token, ref IFontResource pIFontResource, ref IStyleResource pITokenStyle, double dAngle)
        {
            object[] __Args = new object[] { vertices, pISymbolResource, pIBorderStyle, pIFillStyle, Token, pIFontResource, pITokenStyle, dAngle };
            CallNative(Reference, "DrawSymbols", DrawSymbols11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Same slot layout as DrawSymbol, with the vertex list in slot 0 where DrawSymbol has
            // its point.
            vertices = (List<float>)__Args[0]; pISymbolResource = (ISymbolResource)__Args[1]; pIBorderStyle = (IStyleResource)__Args[2]; pIFillStyle = (IStyleResource)__Args[3]; Token = (String)__Args[4]; pIFontResource = (IFontResource)__Args[5]; pITokenStyle = (IStyleResource)__Args[6];
        }

        public virtual unsafe void GetSymbolExtent(ref float dLeft, ref float dRight, ref float dTop, ref float dBottom, ref ISymbolResource pISymbolResource, ref IStyleResource pILineStyleResource, Double dAngle)
        {
            // The four floats are boxed, so these slots hold copies, and the caller's variables
            // change only through the copy-back below.
            object[] __Args = new object[] { dLeft, dRight, dTop, dBottom, pISymbolResource, pILineStyleResource, dAngle };
            CallNative(Reference, "GetSymbolExtent", GetSymbolExtent12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Unboxing with (float) needs a boxed float in each slot. A value such as 1.5 stored
            // as a boxed double makes the cast throw InvalidCastException, and a null slot throws
            // NullReferenceException.
            dLeft = (float)__Args[0]; dRight = (float)__Args[1]; dTop = (float)__Args[2]; dBottom = (float)__Args[3]; pISymbolResource = (ISymbolResource)__Args[4]; pILineStyleResource = (IStyleResource)__Args[5];
        }

        public virtual unsafe void DrawTexts(ref List<string> texts, ref List<CRect_float> rects, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip)
        {
            object[] __Args = new object[] { texts, rects, pIFontResource, pIStyleResource, eTextAlignment, bWrap, bClip };
            CallNative(Reference, "DrawTexts", DrawTexts13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // eTextAlignment, bWrap and bClip in slots 4 to 6 are passed by value, so only slots 0
            // to 3 come back.
            texts = (List<string>)__Args[0]; rects = (List<CRect_float>)__Args[1]; pIFontResource = (IFontResource)__Args[2]; pIStyleResource = (IStyleResource)__Args[3];
        }

        public virtual unsafe void DrawTextsWithOffsets(ref List<string> texts, ref List<CRect_float> rects, ref List<CPoint_float> offsets, ref IFontResource pIFontResource, ref IStyleResource pIMainStyleResource, ref IStyleResource pIBackStyleResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip, RenderTextOrientation eTextOrientation)
        {
            object[] __Args = new object[] { texts, rects, offsets, pIFontResource, pIMainStyleResource, pIBackStyleResource, eTextAlignment, bWrap, bClip, eTextOrientation };
            CallNative(Reference, "DrawTextsWithOffsets", DrawTextsWithOffsets14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slots 6 to 9, holding the alignment, the two bools and the orientation, are not read
            // back.
            texts = (List<string>)__Args[0]; rects = (List<CRect_float>)__Args[1]; offsets = (List<CPoint_float>)__Args[2]; pIFontResource = (IFontResource)__Args[3]; pIMainStyleResource = (IStyleResource)__Args[4]; pIBackStyleResource = (IStyleResource)__Args[5];
        }

        public virtual unsafe void DrawTextInParallelogram(ref string text, ref CPoint_float TopLeft, ref CPoint_float TopRight, ref CPoint_float BottomLeft, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource)
        {
            object[] __Args = new object[] { text, TopLeft, TopRight, BottomLeft, pIFontResource, pIStyleResource };
            CallNative(Reference, "DrawTextInParallelogram", DrawTextInParallelogram15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Every slot is read back here, because all six parameters are ref.
            text = (string)__Args[0]; TopLeft = (CPoint_float)__Args[1]; TopRight = (CPoint_float)__Args[2]; BottomLeft = (CPoint_float)__Args[3]; pIFontResource = (IFontResource)__Args[4]; pIStyleResource = (IStyleResource)__Args[5];
        }

        public virtual unsafe void GetTextExtents(ref List<CSize_float> sizes, ref List<string> texts, ref IFontResource pIFontResource)
        {
            object[] __Args = new object[] { sizes, texts, pIFontResource };
            CallNative(Reference, "GetTextExtents", GetTextExtents16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // All three slots are read back, sizes first.
            sizes = (List<CSize_float>)__Args[0]; texts = (List<string>)__Args[1]; pIFontResource = (IFontResource)__Args[2];
        }

        public virtual unsafe void GetTextFullExtents(ref List<CSize_float> sizes, ref List<string> texts, ref IFontResource pIFontResource, ref List<float> leftOffsets, ref List<float> rightOffsets)
        {
            object[] __Args = new object[] { sizes, texts, pIFontResource, leftOffsets, rightOffsets };
            CallNative(Reference, "GetTextFullExtents", GetTextFullExtents17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // All five parameters are ref and are read back in the order of the
            // GetTextFullExtents17 list.
            sizes = (List<CSize_float>)__Args[0]; texts = (List<string>)__Args[1]; pIFontResource = (IFontResource)__Args[2]; leftOffsets = (List<float>)__Args[3]; rightOffsets = (List<float>)__Args[4];
        }

        public virtual unsafe void GetBoundingRects(ref List<CRect_float> boundingRects, ref List<string> texts, ref List<CRect_float> rects, ref IFontResource pIFontResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip)
        {
            object[] __Args = new object[] { boundingRects, texts, rects, pIFontResource, eTextAlignment, bWrap, bClip };
            CallNative(Reference, "GetBoundingRects", GetBoundingRects18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Slots 4 to 6 are passed by value, so only the three lists and the font come back.
            boundingRects = (List<CRect_float>)__Args[0]; texts = (List<string>)__Args[1]; rects = (List<CRect_float>)__Args[2]; pIFontResource = (IFontResource)__Args[3];
        }

        public virtual unsafe void DrawImage(ref CRect_float destRect, ref CImageSettings destSettings, bool bPremultiplied, ImageSourceFormat eImageSourceFormat, Int32 iWidth, Int32 iHeight, CMemoryPointer_char pData)
        {
            object[] __Args = new object[] { destRect, destSettings, bPremultiplied, eImageSourceFormat, iWidth, iHeight, pData };
            CallNative(Reference, "DrawImage", DrawImage19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Only destRect and destSettings are ref, so slots 2 to 6 stay unread after the call.
            destRect = (CRect_float)__Args[0]; destSettings = (CImageSettings)__Args[1];
        }

        public virtual unsafe void SetClipRect(ref CRect_float rect, ClippingOperation eClippingOperation)
        {
            object[] __Args = new object[] { rect, eClippingOperation };
            CallNative(Reference, "SetClipRect", SetClipRect20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // The clipping operation in slot 1 is passed by value, so only the rectangle returns.
            rect = (CRect_float)__Args[0];
        }

        public virtual unsafe void SetClipInversRectZones(ref CRect_float rect, ref List<CRect_float> rects, ClippingOperation eClippingOperation)
        {
            object[] __Args = new object[] { rect, rects, eClippingOperation };
            CallNative(Reference, "SetClipInversRectZones", SetClipInversRectZones21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // rect and rects come back from slots 0 and 1, but the operation in slot 2 does not.
            rect = (CRect_float)__Args[0]; rects = (List<CRect_float>)__Args[1];
        }

        public virtual unsafe void SetClipEllipse(ref CRect_float ellipserect, ClippingOperation eClippingOperation)
        {
            object[] __Args = new object[] { ellipserect, eClippingOperation };
            CallNative(Reference, "SetClipEllipse", SetClipEllipse22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            ellipserect = (CRect_float)__Args[0];
        }

        public virtual unsafe bool SaveState()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "SaveState", SaveState23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // (bool) unboxes the result, so a null return throws NullReferenceException and any
            // other boxed type throws InvalidCastException.
            return (bool)__RetVal;
        }

        public virtual unsafe bool RestoreState()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "RestoreState", RestoreState24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // The same unboxing rules as SaveState apply to this result.
            return (bool)__RetVal;
        }

        public virtual unsafe bool SetTransform(ref List<float> vMatrix)
        {
            object[] __Args = new object[] { vMatrix };
            object __RetVal = CallNative(Reference, "SetTransform", SetTransform25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // vMatrix is assigned before the result is unboxed. Ref assignments reach the caller
            // at once, so a failing bool cast on the next line still leaves the caller's list
            // variable updated.
            vMatrix = (List<float>)__Args[0];
            return (bool)__RetVal;
        }

        public virtual unsafe bool ResetTransform()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ResetTransform", ResetTransform26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe void Blit(ref CRect_float destinationRect, ref IChartDisplaySurface pIChartDisplaySurface, ref CRect_float sourceRect)
        {
            object[] __Args = new object[] { destinationRect, pIChartDisplaySurface, sourceRect };
            CallNative(Reference, "Blit", Blit27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // All three slots are read back, including the display surface from slot 1.
            destinationRect = (CRect_float)__Args[0]; pIChartDisplaySurface = (IChartDisplaySurface)__Args[1]; sourceRect = (CRect_float)__Args[2];
        }

        public virtual unsafe void GetMaxImageDataSize(ref int iMaxWidth, ref int iMaxHeight)
        {
            object[] __Args = new object[] { iMaxWidth, iMaxHeight };
            CallNative(Reference, "GetMaxImageDataSize", GetMaxImageDataSize28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Each slot must hold a boxed int, and a null slot or one holding another numeric type
            // makes the unboxing cast throw.
            iMaxWidth = (int)__Args[0]; iMaxHeight = (int)__Args[1];
        }

        public virtual unsafe bool CanHandleIndexedImageData()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "CanHandleIndexedImageData", CanHandleIndexedImageData29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Each capability query unboxes its result as bool under the same rules as SaveState.
            return (bool)__RetVal;
        }

        public virtual unsafe bool CanHandleFloatIndexedImageData()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "CanHandleFloatIndexedImageData", CanHandleFloatIndexedImageData30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool IsVectorGraphic()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "IsVectorGraphic", IsVectorGraphic31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        public virtual unsafe bool CanBitmapExport()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "CanBitmapExport", CanBitmapExport32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            // Like the other queries, this one sends an empty __Args array that matches its empty
            // signature list.
            return (bool)__RetVal;
        }
    }
}
