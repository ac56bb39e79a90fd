// Stand-in for the native chart engine "ChartDisplayWfc.Net": the native entry points the DordeNia wrappers
// call directly (NativeMethods.*), plus the engine calls that the managed bridges (WChartDisplay, WP_ facades,
// GUI data) use to reach objects by class and id, GUI data and the renderer. All memory comes from one heap
// (ChartEngine.Heap), shared with Module1.@new/delete and CWrapperHelper.CopyObject.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using ChartEngine;

public static unsafe partial class NativeMethods
{
    // ---------------------------------------------------------------- heap
    public static void* @new(ulong size) { return Heap.New(size).ToPointer(); }
    public static void delete(void* p, ulong size) { Heap.Delete((IntPtr)p); }
    public static void delete(void* p) { Heap.Delete((IntPtr)p); }
    /// <summary>A new heap block holding a byte copy of Size bytes at pSource (zeroed when pSource is null).</summary>
    public static void* CopyObject(void* pSource, ulong Size) { return Heap.Copy((IntPtr)pSource, Size).ToPointer(); }

    /// <summary>Called by CWrapperHelper.CallNative right before Invoke: the wrapper member and its managed
    /// return type, so the engine knows which arguments are by-ref and what the caller reads back.</summary>
    public static void SetCallInfo(System.Reflection.MethodBase method, Type returnType) { Engine.SetCallInfo(method, returnType); }

    // ---------------------------------------------------------------- chart display
    public static CalteVik.CChartDisplay* ConstructChartDisplay(CalteVik.CChartDisplay* block)
    {
        if (block == null) return null;
        new Display((IntPtr)block);
        return block;
    }
    static EngineObject Part(CalteVik.CChartDisplay* cd, string name)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        return d == null ? null : d.Part(name);
    }
    static T* Block<T>(EngineObject o) where T : unmanaged { return o == null ? null : (T*)o.Block.ToPointer(); }
    public static CalteVik.IFactory* ChartDisplayFactory(CalteVik.CChartDisplay* cd) { return Block<CalteVik.IFactory>(Part(cd, "CFactory")); }
    public static CalteVik.ILayerFrame* ChartDisplayLayerFrame(CalteVik.CChartDisplay* cd) { return Block<CalteVik.ILayerFrame>(Part(cd, "CLayerFrame")); }
    public static CalteVik.IObjectManagement* ChartDisplayObjectManager(CalteVik.CChartDisplay* cd) { return Block<CalteVik.IObjectManagement>(Part(cd, "CObjectManagement")); }
    public static CalteVik.IPainterManagement* ChartDisplayGetExportPainterManagement(CalteVik.CChartDisplay* cd) { return Block<CalteVik.IPainterManagement>(Part(cd, "CExportPainterManagement")); }
    /// <summary>Id of the default renderer (what SetDefaultRenderer stored on the display); null when none.</summary>
    public static sbyte* ChartDisplayGetDefaultRenderer(CalteVik.CChartDisplay* cd)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        object v = d == null ? null : d.Latest("DefaultRenderer", 0);
        return v == null ? null : (sbyte*)Scratch.Ansi(v is EngineObject ? ((EngineObject)v).Id : v.ToString()).ToPointer();
    }

    // ---------------------------------------------------------------- objects by class and id
    /// <summary>Creates (or returns the existing) object of the class with the id on the display; its block
    /// address is what a CI* wrapper holds as Reference.</summary>
    public static CalteVik.IBaseObject* CreateObject(string className, string id, CalteVik.CChartDisplay* cd)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        return d == null ? null : Block<CalteVik.IBaseObject>(d.Create(className, id));
    }
    public static CalteVik.IBaseObject* FindObject(string id, CalteVik.CChartDisplay* cd)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        return d == null ? null : Block<CalteVik.IBaseObject>(d.Find(id));
    }
    public static bool DestroyObject(string id, CalteVik.CChartDisplay* cd)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        return d != null && d.Destroy(id);
    }
    public static List<string> AllObjectIds(CalteVik.CChartDisplay* cd)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        return d == null ? new List<string>() : d.AllIds();
    }
    /// <summary>Class name and id of the object at an address (object block, copy, or smart pointer).</summary>
    public static string ObjectClassName(void* p) { EngineObject o = Engine.Resolve((IntPtr)p); return o == null ? null : o.ClassName; }
    public static string ObjectId(void* p) { EngineObject o = Engine.Resolve((IntPtr)p); return o == null ? null : o.Id; }

    // ---------------------------------------------------------------- smart pointers
    /// <summary>Fills a smart-pointer block (16 bytes from @new) with the object created with class and id
    /// on the display; returns the object's address.</summary>
    public static void* SmartPtrCreate(void* sp, string className, string id, CalteVik.CChartDisplay* cd)
    {
        void* o = CreateObject(className, id, cd);
        if (sp != null) Marshal.WriteIntPtr((IntPtr)sp, (IntPtr)o);
        return o;
    }
    public static void* SmartPtrFind(void* sp, string id, CalteVik.CChartDisplay* cd)
    {
        void* o = FindObject(id, cd);
        if (sp != null) Marshal.WriteIntPtr((IntPtr)sp, (IntPtr)o);
        return o;
    }
    public static void SmartPtrSet(void* sp, void* obj) { if (sp != null) Marshal.WriteIntPtr((IntPtr)sp, (IntPtr)obj); }
    /// <summary>The object a smart pointer points at (null when none or destroyed).</summary>
    public static void* SmartPtrGet(void* sp)
    {
        EngineObject o = Engine.Resolve((IntPtr)sp, true);
        return o == null ? null : o.Block.ToPointer();
    }
    public static void SmartPtrRelease(void* sp) { if (sp != null && Heap.SizeOf((IntPtr)sp) >= 8) Marshal.WriteIntPtr((IntPtr)sp, IntPtr.Zero); }
    public static bool SmartPtrIsValid(CalteVik.CSmartPtrBase* sp) { return sp != null && Engine.Resolve((IntPtr)sp, true) != null; }
    public static sbyte* SmartPtrClassName(CalteVik.CSmartPtrBase* sp)
    {
        EngineObject o = Engine.Resolve((IntPtr)sp, true);
        return (sbyte*)Scratch.Ansi(o == null ? "" : o.ClassName).ToPointer();
    }
    public static bool SmartPtrIsA(CalteVik.CSmartPtrBase* sp, sbyte* name)
    {
        EngineObject o = Engine.Resolve((IntPtr)sp, true);
        return o != null && name != null && o.IsA(Marshal.PtrToStringAnsi((IntPtr)name));
    }
    public static CalteVik.ILayoutableObject* SmartPtr_LayoutableObject_MemberSelection(void* sp) { return (CalteVik.ILayoutableObject*)SmartPtrGet(sp); }

    // ---------------------------------------------------------------- focus control (layer bookkeeping; nothing drawn)
    public static void FocusControl_AdjustFocusLayerForChangedLayerDescription(CalteVik.CFocusControl* p) { }
    public static void FocusControl_FocusLayerLayoutUpdated(CalteVik.CFocusControl* p) { }
    public static void FocusControl_LayerDescriptionChanged(CalteVik.CFocusControl* p) { }
    public static void FocusControl_ReleaseFocusLayer(CalteVik.CFocusControl* p) { }

    // ---------------------------------------------------------------- GUI data
    /// <summary>The GUI-data view (IFacGuiData) of the object with the id on the display. Its sub items:
    /// coordinate systems/charts 0..2 viewport X/Y/Z ([min,max], the scale range per orientation), 3 zoom
    /// state; display objects 0 tuple index, 1..3 position x/y/z (the tuple; y of the referenced trace when
    /// following it), 7 enable, 10 referenced trace.</summary>
    public static CalteVik.IFacGuiData* GuiDataFind(string id, CalteVik.CChartDisplay* cd)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        EngineObject o = d == null ? null : d.Find(id);
        return o == null ? null : (CalteVik.IFacGuiData*)Behaviour.GuiDataOf(o).Block.ToPointer();
    }
    public static CalteVik.IFacGuiData* GuiDataOf(void* obj)
    {
        EngineObject o = Engine.Resolve((IntPtr)obj);
        return o == null ? null : (CalteVik.IFacGuiData*)Behaviour.GuiDataOf(o).Block.ToPointer();
    }
    /// <summary>A native IFacGuiDataCallback that forwards to managed code: changed(guiData, subItem, cookie)
    /// and terminated(guiData, cookie). Pass it to IFacGuiData.Connect.</summary>
    public static CalteVik.IFacGuiDataCallback* GuiDataCallbackNew(Action<IntPtr, int, int> changed, Action<IntPtr, int> terminated)
    {
        var c = new CallbackObject { Changed = changed, Terminated = terminated };
        return (CalteVik.IFacGuiDataCallback*)c.Block.ToPointer();
    }
    public static void GuiDataCallbackDelete(CalteVik.IFacGuiDataCallback* cb)
    {
        EngineObject o = Engine.Resolve((IntPtr)cb);
        if (o != null) { foreach (var g in Engine.AllGuiData()) g.Callbacks.RemoveAll(kv => kv.Key == o.Block); Engine.Kill(o); Heap.Delete(o.Block); }
    }
    /// <summary>Tells connected GUI-data callbacks about changed values (also done after every setter).</summary>
    public static void GuiDataNotify() { Behaviour.NotifyWatchers(); }

    // ---------------------------------------------------------------- rendering
    public static void SetSurfaceSize(CalteVik.CChartDisplay* cd, int width, int height)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        if (d != null) { d.Width = width; d.Height = height; }
    }
    /// <summary>The rendered surface: a blank image of the asked size (the display's size when 0).</summary>
    public static System.Drawing.Bitmap RenderToBitmap(CalteVik.CChartDisplay* cd, int width, int height)
    {
        Display d = Engine.ResolveDisplay((IntPtr)cd);
        if (width <= 0 && d != null) width = d.Width;
        if (height <= 0 && d != null) height = d.Height;
        return Render.Blank(d, Math.Max(1, width), Math.Max(1, height));
    }
    /// <summary>Writes the rendered surface to the file in the format its extension names; false when the file
    /// cannot be written.</summary>
    public static bool ExportToFile(CalteVik.CChartDisplay* cd, string file, int width, int height)
    {
        using (var b = RenderToBitmap(cd, width, height)) return Render.Write(() => b.Save(file, Render.FormatFor(file)));
    }
    /// <summary>The surface as SVG: a blank page of the asked size in the display's background colour (the SVG
    /// options change nothing on a blank page).</summary>
    public static string ExportToSvgString(CalteVik.CChartDisplay* cd, int svgFeatureVersion, double dataPixelResolution, bool scaleLinewidth, int width, int height)
    {
        return Render.Svg(Engine.ResolveDisplay((IntPtr)cd), width, height);
    }
    public static bool ExportToSvg(CalteVik.CChartDisplay* cd, string file, int svgFeatureVersion, double dataPixelResolution, bool scaleLinewidth, int width, int height)
    {
        string svg = ExportToSvgString(cd, svgFeatureVersion, dataPixelResolution, scaleLinewidth, width, height);
        return Render.Write(() => System.IO.File.WriteAllText(file, svg, new System.Text.UTF8Encoding(false)));
    }
}
