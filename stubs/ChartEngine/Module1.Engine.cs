// Stand-in for the native functions of "ChartDisplayWfc.Net" that the library reaches through Module1 (the
// C++/CLI module class): heap (@new/delete, the same heap as NativeMethods), placement constructors of
// value classes, destructors of the std containers (one per container type, names kept as the library spells
// them), rect normalise, matrix identity, quantity assignment and the graphic-engine switches.
//
// Module1.cla (rect normalise of a CRect<float>) stays the DllImport in DordeNia/src/Module1.cs. It is
// reached by shipping a tiny native library built from stubs/ChartEngine/native/ChartDisplayWfc.Net.c
// (stubs/ChartEngine/native/build.sh <outdir> writes libChartDisplayWfc.Net.so next to DordeNia.dll, where
// Mono's DllImport probing finds "ChartDisplayWfc.Net"); nothing else of the engine is native.
using System;
using System.Runtime.InteropServices;
using ChartEngine;

unsafe partial class Module1
{
    // ---------------------------------------------------------------- heap
    public static void* @new(ulong size) { return Heap.New(size).ToPointer(); }
    public static void delete(void* p, ulong size) { Heap.Delete((IntPtr)p); }
    public static void delete(void* p) { Heap.Delete((IntPtr)p); }

    // ---------------------------------------------------------------- value classes
    /// <summary>CQuantity default constructor (placement): value 0, unit 0, no font.</summary>
    public static CalteVik.CQuantity* ccg(CalteVik.CQuantity* self)
    {
        if (self != null) Std.WriteQuantity((IntPtr)self, 0, 0, null);
        return self;
    }
    /// <summary>CQuantity assignment: value, unit and font id.</summary>
    public static void AssignQuantity(CalteVik.CQuantity* self, CalteVik.CQuantity* source)
    {
        if (self == null || source == null || self == source) return;
        Std.WriteQuantity((IntPtr)self, Std.QuantityValue((IntPtr)source), Std.QuantityUnit((IntPtr)source), Std.QuantityFont((IntPtr)source));
    }
    /// <summary>CExportSettings constructor (placement): a zeroed 80-byte block.</summary>
    public static CalteVik.CExportSettings* byu(CalteVik.CExportSettings* self) { if (self != null) Heap.Zero((IntPtr)self, 80); return self; }
    /// <summary>CImageSettings constructor (placement): a zeroed 40-byte block.</summary>
    public static CalteVik.CImageSettings* ccq(CalteVik.CImageSettings* self) { if (self != null) Heap.Zero((IntPtr)self, 40); return self; }
    /// <summary>CHitInfo constructor (placement): empty id, all numbers 0 (layout: id inline @0..31, five int32 @32).</summary>
    public static CalteVik.CHitInfo* cco(CalteVik.CHitInfo* self) { if (self != null) Heap.Zero((IntPtr)self, 56); return self; }
    /// <summary>Normalises a CRect&lt;int&gt; {left, top, right, bottom}: left &lt;= right, top &lt;= bottom.</summary>
    public static void cln(CalteVik.av* r)
    {
        if (r == null) return;
        int* v = (int*)r;
        if (v[0] > v[2]) { int t = v[0]; v[0] = v[2]; v[2] = t; }
        if (v[1] > v[3]) { int t = v[1]; v[1] = v[3]; v[3] = t; }
    }
    /// <summary>Sets a 4x4 float matrix to identity.</summary>
    public static void SetIdentity_C4DMatrix_float(CalteVik.C4DMatrix<float>* m)
    {
        if (m == null) return;
        float* f = (float*)m;
        for (int i = 0; i < 16; i++) f[i] = i % 5 == 0 ? 1f : 0f;
    }
    /// <summary>std::basic_string&lt;char&gt; constructor from a C string (placement, 32-byte block).</summary>
    public static std.gq* bxu(std.gq* self, sbyte* text)
    {
        if (self != null) Std.InitString((IntPtr)self, text == null ? "" : Marshal.PtrToStringAnsi((IntPtr)text), false);
        return self;
    }
    /// <summary>FontDefinition scalar deleting destructor: frees the block when flags bit 0 is set.</summary>
    public static void ctb(CalteVik.IFontResourceSet.FontDefinition* self, uint flags)
    {
        if (self != null && (flags & 1u) != 0) Heap.Delete((IntPtr)self);
    }

    // ---------------------------------------------------------------- std container destructors
    public static void bys(std.gr* v) { Std.Clear((IntPtr)v, Elem.I8); }              // vector<char>
    public static void cvf(std.ne* v) { Std.Clear((IntPtr)v, Elem.U8); }              // vector<unsigned char>
    public static void cqr(std.mx* v) { Std.Clear((IntPtr)v, Elem.I32); }             // vector<int>
    public static void bsy(std.ij* v) { Std.Clear((IntPtr)v, Elem.U32); }             // vector<unsigned int> (and vector<bool>)
    public static void cve(std.nf* v) { Std.Clear((IntPtr)v, Elem.U16); }             // vector<unsigned short>
    public static void cvd(std.ng* v) { Std.Clear((IntPtr)v, Elem.U32); }             // vector<unsigned long>
    public static void cvg(std.mw* v) { Std.Clear((IntPtr)v, Elem.F32); }             // vector<float>
    public static void cqo(std.hf* v) { Std.Clear((IntPtr)v, Elem.F64); }             // vector<double>
    public static void cvc(std.nh* v) { Std.Clear((IntPtr)v, Elem.Color); }           // vector<CColor>
    public static void cup(std.ot* v) { Std.Clear((IntPtr)v, Elem.I32); }             // vector<enum ...>
    public static void cuo(std.oj* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cun(std.og* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cum(std.os* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cul(std.oh* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cus(std.oi* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cur(std.oe* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cuq(std.op* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cuu(std.of* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cuk(std.om* v) { Std.Clear((IntPtr)v, Elem.I32); }
    public static void cux(std.ok* v) { Std.Clear((IntPtr)v, Elem.SizeF); }           // vector<CSize<float>>
    public static void cuz(std.nl* v) { Std.Clear((IntPtr)v, Elem.RectF); }           // vector<CRect<float>>
    public static void cuy(std.od* v) { Std.Clear((IntPtr)v, Elem.PointF); }          // vector<CPoint<float>>
    public static void cut(std.oq* v) { Std.Clear((IntPtr)v, Elem.Point3F); }         // vector<C3DPoint<float>>
    public static void cva(std.ou* v) { Std.Clear((IntPtr)v, Elem.HitInfo); }         // vector<CHitInfo>
    public static void cuv(std.ms* v) { Std.Clear((IntPtr)v, Elem.Quantity); }        // vector<CQuantity>
    public static void cvb(std.mq* v) { Std.Clear((IntPtr)v, Elem.StringPointer); }   // vector<CStringPointer>
    public static void cuj(std.oz* v) { Std.Clear((IntPtr)v, Elem.StrUintPair); }     // vector<pair<char const*,unsigned>>
    public static void bsi(std.gs* v) { Std.Clear((IntPtr)v, Elem.StdString); }       // vector<std::string>
    public static void bsk(std.hb* v) { Std.Clear((IntPtr)v, Elem.CharPtr); }         // vector<char const*>
    public static void cqn(std.lt* v) { Std.Clear((IntPtr)v, Elem.WString); }         // vector<wstring>

    // ---------------------------------------------------------------- engine switches
    public static void GraphicEngineSetEnableTextAntialiasing(CGraphicEngineSwitch* engine, bool enable) { if (engine != null) engine->m_bTextAntialiasing = (byte)(enable ? 1 : 0); }
    public static void GraphicEngineSetEnableTextKerning(CGraphicEngineSwitch* engine, bool enable) { if (engine != null) engine->m_bTextKerning = (byte)(enable ? 1 : 0); }
    public static void RemoveCustomFontResource(sbyte* fontName) { CustomFonts.Remove(fontName == null ? null : Marshal.PtrToStringAnsi((IntPtr)fontName)); }
    public static void SetCustomRenderingResolution(CalteVik.CChartDisplay* cd, int resolution, bool pixelScaleWithResolution)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        if (d == null) return;
        d.Resolution = resolution;
        d.Put("CustomRenderingResolution", new object[] { resolution, pixelScaleWithResolution });
    }
    /// <summary>Font resources added by name (AddCustomFontResource) and removed again.</summary>
    public static readonly System.Collections.Generic.HashSet<string> CustomFonts = new System.Collections.Generic.HashSet<string>();
    public static void AddCustomFontResource(sbyte* fontName) { if (fontName != null) CustomFonts.Add(Marshal.PtrToStringAnsi((IntPtr)fontName)); }
}

namespace CalteVik
{
    /// <summary>Module1 as named from namespace CalteVik (CalteVik.Module1.X): the same functions.</summary>
    unsafe class Module1 : global::Module1 { }
}
