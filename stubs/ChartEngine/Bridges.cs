// Stand-in for the native bridge classes of "ChartDisplayWfc.Net" that the managed control layer holds by
// pointer (CFacChartDisplay, CGraphicEngineSwitch, CWErrorHandler(Simple), HWND__, CWChartDisplaySupplier,
// CWRenderBitmap, CWLabelFormatterCallback). Each is a heap block; New/Delete create and free them.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using ChartEngine;

/// <summary>The facade chart display: a chart display block (usable as CalteVik.CChartDisplay*).</summary>
[StructLayout(LayoutKind.Sequential, Size = 24)]
public unsafe struct CFacChartDisplay
{
    private long m_Storage;
    public static CFacChartDisplay* New()
    {
        var p = (CalteVik.CChartDisplay*)NativeMethods.@new(24);
        return (CFacChartDisplay*)NativeMethods.ConstructChartDisplay(p);
    }
    public static void Delete(CFacChartDisplay* p) { NativeMethods.delete(p, 24); }
    public CalteVik.CChartDisplay* ChartDisplay { get { fixed (CFacChartDisplay* p = &this) return (CalteVik.CChartDisplay*)p; } }
}

/// <summary>Text rendering switches of the graphic engine.</summary>
[StructLayout(LayoutKind.Sequential)]
public unsafe struct CGraphicEngineSwitch
{
    public byte m_bTextAntialiasing;
    public byte m_bTextKerning;
    public static CGraphicEngineSwitch* New() { return (CGraphicEngineSwitch*)NativeMethods.@new((ulong)sizeof(CGraphicEngineSwitch)); }
    public static void Delete(CGraphicEngineSwitch* p) { NativeMethods.delete(p, (ulong)sizeof(CGraphicEngineSwitch)); }
}

/// <summary>Window handle of the surface the engine renders to (opaque).</summary>
public struct HWND__ { public int unused; }

/// <summary>Error sink: the last error reported by the engine, and an optional managed handler.</summary>
public unsafe struct CWErrorHandler
{
    private long m_Storage;
    internal static readonly Dictionary<long, Action<int, string>> s_Handlers = new Dictionary<long, Action<int, string>>();
    public static CWErrorHandler* New(Action<int, string> handler)
    {
        var p = (CWErrorHandler*)NativeMethods.@new(16);
        lock (s_Handlers) s_Handlers[(long)p] = handler;
        return p;
    }
    public static void Delete(CWErrorHandler* p) { lock (s_Handlers) s_Handlers.Remove((long)p); NativeMethods.delete(p, 16); }
    public static void Report(CWErrorHandler* p, int code, string message)
    {
        Action<int, string> h;
        lock (s_Handlers) s_Handlers.TryGetValue((long)p, out h);
        if (h != null) h(code, message);
    }
}
public unsafe struct CWErrorHandlerSimple
{
    private long m_Storage;
    public static CWErrorHandlerSimple* New() { return (CWErrorHandlerSimple*)NativeMethods.@new(16); }
    public static void Delete(CWErrorHandlerSimple* p) { NativeMethods.delete(p, 16); }
}

/// <summary>The supplier that connects a WChartDisplay to its chart display: size of the surface, GUI data.</summary>
public unsafe struct CWChartDisplaySupplier
{
    public CalteVik.CChartDisplay* m_pCD;
    public int m_Width, m_Height;
    public static CWChartDisplaySupplier* New(CalteVik.CChartDisplay* cd)
    {
        var p = (CWChartDisplaySupplier*)NativeMethods.@new((ulong)sizeof(CWChartDisplaySupplier));
        p->m_pCD = cd;
        return p;
    }
    public static void Delete(CWChartDisplaySupplier* p) { NativeMethods.delete(p, (ulong)sizeof(CWChartDisplaySupplier)); }
    public static void SetSize(CWChartDisplaySupplier* p, int width, int height)
    {
        if (p == null) return;
        p->m_Width = width; p->m_Height = height;
        NativeMethods.SetSurfaceSize(p->m_pCD, width, height);
    }
    public static CalteVik.IFacGuiData* GetGuiData(CWChartDisplaySupplier* p, string objectId)
    {
        return p == null ? null : NativeMethods.GuiDataFind(objectId, p->m_pCD);
    }
}

/// <summary>The render target: renders the chart display into a bitmap (blank, of the asked size).</summary>
public unsafe struct CWRenderBitmap
{
    public CalteVik.CChartDisplay* m_pCD;
    public static CWRenderBitmap* New(CalteVik.CChartDisplay* cd)
    {
        var p = (CWRenderBitmap*)NativeMethods.@new((ulong)sizeof(CWRenderBitmap));
        p->m_pCD = cd;
        return p;
    }
    public static void Delete(CWRenderBitmap* p) { NativeMethods.delete(p, (ulong)sizeof(CWRenderBitmap)); }
    public static System.Drawing.Bitmap Render(CWRenderBitmap* p, int width, int height)
    {
        return NativeMethods.RenderToBitmap(p == null ? null : p->m_pCD, width, height);
    }
}

/// <summary>Native label formatter that calls back into a managed WLabelFormatterCallback.</summary>
public unsafe struct CWLabelFormatterCallback
{
    private long m_Storage;
    internal static readonly Dictionary<long, KeyValuePair<string, DordeNia.WLabelFormatterCallback>> s_Callbacks = new Dictionary<long, KeyValuePair<string, DordeNia.WLabelFormatterCallback>>();
    public static CWLabelFormatterCallback* New(sbyte* objectId, CalteVik.CChartDisplay* cd, DordeNia.WLabelFormatterCallback callback, bool getDefaultFormatting)
    {
        var p = (CWLabelFormatterCallback*)NativeMethods.@new(16);
        string id = objectId == null ? "" : Marshal.PtrToStringAnsi((IntPtr)objectId);
        lock (s_Callbacks) s_Callbacks[(long)p] = new KeyValuePair<string, DordeNia.WLabelFormatterCallback>(id, callback);
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        EngineObject o = d == null ? null : d.Find(id);
        if (o != null) o.Put("LabelFormatterCallback", new object[] { getDefaultFormatting });
        return p;
    }
    public static void Delete(CWLabelFormatterCallback* p) { lock (s_Callbacks) s_Callbacks.Remove((long)p); NativeMethods.delete(p, 16); }
    public static DordeNia.WLabelFormatterCallback Target(CWLabelFormatterCallback* p)
    {
        KeyValuePair<string, DordeNia.WLabelFormatterCallback> kv;
        lock (s_Callbacks) return s_Callbacks.TryGetValue((long)p, out kv) ? kv.Value : null;
    }
}
