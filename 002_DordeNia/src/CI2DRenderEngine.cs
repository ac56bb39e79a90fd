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
            Reference = Arg;
        }
        /// <summary>
        /// An empty list means the native operation takes no arguments. The number in each method
        /// name counts the operations in order, 0 through 32, and keeps same-named overloads apart.
        /// </summary>
        List<string> Renderer0_Signature(){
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
                l.Add("std::vector<float,std::allocator<float> >");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::I2DRenderEngine::LineJoinStyle");
            return l;
        }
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
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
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
                l.Add("CalteVik::CRect<float>*");
            return l;
        }
        List<string> DrawArcSegment8_Signature() {
            List<string> l = new List<string>();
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
                l.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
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
                l.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
                l.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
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
                l.Add("std::vector<CalteVik::CPoint<float>,std::allocator<CalteVik::CPoint<float> > >");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::IStyleResource*");
                l.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
                l.Add("bool");
                l.Add("bool");
                l.Add("CalteVik::I2DRenderEngine::RenderTextOrientation");
            return l;
        }
        List<string> DrawTextInParallelogram15_Signature() {
            List<string> l = new List<string>();
                l.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
                l.Add("CalteVik::CPoint<float>");
                l.Add("CalteVik::CPoint<float>");
                l.Add("CalteVik::CPoint<float>");
                l.Add("CalteVik::IFontResource*");
                l.Add("CalteVik::IStyleResource*");
            return l;
        }
        List<string> GetTextExtents16_Signature() {
            List<string> l = new List<string>();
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
                l.Add("std::vector<float,std::allocator<float> >");
                l.Add("std::vector<float,std::allocator<float> >");
            return l;
        }
        List<string> GetBoundingRects18_Signature() {
            List<string> l = new List<string>();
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
                l.Add("bool");
                l.Add("CalteVik::I2DRenderEngine::ImageSourceFormat");
                l.Add("int");
                l.Add("int");
                l.Add("CalteVik::CMemoryPointer<char>");
            return l;
        }
        List<string> SetClipRect20_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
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
            List<string> l = new List<string>();
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::I2DRenderEngine::ClippingOperation");
            return l;
        }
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
                l.Add("CalteVik::CRect<float>");
                l.Add("CalteVik::IChartDisplaySurface*");
                l.Add("CalteVik::CRect<float>");
            return l;
        }
        List<string> GetMaxImageDataSize28_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
                l.Add("int");
            return l;
        }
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
    }
}
