// Stand-in for the native chart engine "ChartDisplayWfc.Net": value classes called by member name
// (CRect, CPoint, CSize, CQuantity, CColor, matrices... held in plain blocks), the std-container side of
// the TypeConverter translators, GUI-data callback dispatch, and the renderer (a blank surface).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Linq;
using System.Runtime.InteropServices;

namespace ChartEngine
{
    internal static partial class Engine
    {
        public static List<GuiData> AllGuiData()
        {
            lock (s_Lock) return s_ByBlock.Values.OfType<GuiData>().Where(g => !g.Destroyed).ToList();
        }
        public static void FireChanged(GuiData g, IntPtr callback, int sub, int cookie)
        {
            var c = Resolve(callback) as CallbackObject;
            if (c != null && c.Changed != null) c.Changed(g.Block, sub, cookie);
        }
        public static void FireTerminated(GuiData g, IntPtr callback, int cookie)
        {
            var c = Resolve(callback) as CallbackObject;
            if (c != null && c.Terminated != null) c.Terminated(g.Block, cookie);
        }
    }

    /// <summary>Members of value classes (no engine object behind the address): the wrapper's class name
    /// says what the block holds; the block is read and written in place.</summary>
    internal static class Values
    {
        public static int SizeOfNative(string nat, Type managed)
        {
            string n = (nat ?? "") + "|" + (managed != null ? managed.Name : "");
            if (n.Contains("Quantity") || n.Contains("HitInfo")) return 56;
            if (n.Contains("Color")) return 4;
            if (n.Contains("3DPoint") && n.Contains("double")) return 24;
            if (n.Contains("3DPoint")) return 12;
            if (n.Contains("Matrix")) return 64;
            if (n.Contains("Vector")) return 16;
            if (n.Contains("Rect") || n.Contains("Line")) return 16;
            if (n.Contains("Point") && n.Contains("double")) return 16;
            if (n.Contains("Point") || n.Contains("Size")) return 8;
            if (n.Contains("MemoryPointer") || n.Contains("StringPointer")) return 16;
            return 16;
        }
        static float F(IntPtr p, int i) { return (float)Marshal.PtrToStructure(p + 4 * i, typeof(float)); }
        static void F(IntPtr p, int i, double v) { Marshal.StructureToPtr((float)v, p + 4 * i, false); }
        static double D(IntPtr p, int i) { return (double)Marshal.PtrToStructure(p + 8 * i, typeof(double)); }
        static void D(IntPtr p, int i, double v) { Marshal.StructureToPtr(v, p + 8 * i, false); }
        static int I(IntPtr p, int i) { return Marshal.ReadInt32(p, 4 * i); }
        static void I(IntPtr p, int i, double v) { Marshal.WriteInt32(p, 4 * i, (int)v); }

        public static bool TryInvoke(IntPtr self, string cls, string member, List<Arg> args, string nat, Type managedRet, out object r)
        {
            r = null;
            if (cls == null || self == IntPtr.Zero) return false;
            var ins = args.Where(a => !a.Out).Select(a => a.Value).ToList();
            var outs = args.Where(a => a.Out).ToList();
            // component accessors: float, double or int fields by position
            string[] names = null; Func<int, double> get = null; Action<int, double> set = null;
            if (cls.StartsWith("CRect") || cls.StartsWith("CLine") || cls.StartsWith("CSize") || cls.StartsWith("CPoint") || cls.StartsWith("C3DPoint") || cls.StartsWith("C4DVector"))
            {
                bool dbl = cls.EndsWith("_double"), integer = cls.EndsWith("_int");
                if (cls.StartsWith("CRect")) names = new[] { "Left", "Top", "Right", "Bottom" };
                else if (cls.StartsWith("CLine")) names = new[] { "X1", "Y1", "X2", "Y2" };
                else if (cls.StartsWith("CSize")) names = new[] { "Width", "Height" };
                else if (cls.StartsWith("C4DVector")) names = new[] { "X", "Y", "Z", "W" };
                else names = cls.StartsWith("C3D") ? new[] { "X", "Y", "Z" } : new[] { "X", "Y" };
                if (dbl) { get = i => D(self, i); set = (i, v) => D(self, i, v); }
                else if (integer) { get = i => I(self, i); set = (i, v) => I(self, i, v); }
                else { get = i => F(self, i); set = (i, v) => F(self, i, v); }
                string m = member.StartsWith("Get") ? member.Substring(3) : member;
                int at = Array.FindIndex(names, x => string.Equals(x, m, StringComparison.OrdinalIgnoreCase));
                if (at >= 0 && ins.Count == 0) { r = get(at); return true; }
                if (member.StartsWith("Set") && ins.Count == 1)
                {
                    at = Array.FindIndex(names, x => string.Equals(x, member.Substring(3), StringComparison.OrdinalIgnoreCase));
                    if (at >= 0) { set(at, Engine.Num(ins[0])); return true; }
                }
                if ((member == "Set" || member == cls) && ins.Count == names.Length && ins.All(v => !(v is byte[])))
                {
                    for (int i = 0; i < names.Length; i++) set(i, Engine.Num(ins[i]));
                    return true;
                }
                if (cls.StartsWith("CRect") || cls.StartsWith("CSize"))
                {
                    switch (member)
                    {
                        case "Width": r = cls.StartsWith("CSize") ? get(0) : get(2) - get(0); return true;
                        case "Height": r = cls.StartsWith("CSize") ? get(1) : get(3) - get(1); return true;
                        case "IsNull": r = names.Select((_, i) => get(i)).All(v => v == 0); return true;
                        case "IsEmpty": r = cls.StartsWith("CSize") ? (get(0) <= 0 || get(1) <= 0) : (get(2) - get(0) <= 0 || get(3) - get(1) <= 0); return true;
                        case "Normalize":
                            if (get(0) > get(2)) { double t = get(0); set(0, get(2)); set(2, t); }
                            if (get(1) > get(3)) { double t = get(1); set(1, get(3)); set(3, t); }
                            return true;
                        case "Adjust":
                            if (ins.Count == 4) { for (int i = 0; i < 4; i++) set(i, get(i) + Engine.Num(ins[i])); return true; }
                            break;
                    }
                }
                return false;
            }
            if (cls == "CQuantity")
            {
                switch (member)
                {
                    case "SetValue": if (ins.Count >= 1) { D(self, 0, Engine.Num(ins[0])); if (ins.Count >= 2) Marshal.WriteInt32(self, 8, (int)Engine.Num(ins[1])); } return true;
                    case "GetValue": r = Std.QuantityValue(self); return true;
                    case "SetUnit": if (ins.Count >= 1) Marshal.WriteInt32(self, 8, (int)Engine.Num(ins[0])); return true;
                    case "GetUnit": r = Std.QuantityUnit(self); return true;
                    case "SetFontResourceId": case "SetFont": Std.WriteInline(self + 16, 40, ins.Count > 0 ? ins[0] as string : null); return true;
                    case "GetFontResourceId": case "GetFont": r = Std.QuantityFont(self); return true;
                    case "CQuantity":
                        Std.WriteQuantity(self, ins.Count > 0 ? Engine.Num(ins[0]) : 0, ins.Count > 1 ? (int)Engine.Num(ins[1]) : 0, ins.Count > 2 ? ins[2] as string : null);
                        return true;
                }
                return false;
            }
            if (cls == "CColor")
            {
                string[] c = { "Red", "Green", "Blue", "Alpha" };
                string m = member.StartsWith("Get") ? member.Substring(3) : member;
                int at = Array.IndexOf(c, m);
                if (at >= 0 && ins.Count == 0) { r = Marshal.ReadByte(self, at); return true; }
                if (member.StartsWith("Set") && ins.Count == 1 && (at = Array.IndexOf(c, member.Substring(3))) >= 0) { Marshal.WriteByte(self, at, (byte)Engine.Num(ins[0])); return true; }
                if ((member == "Set" || member == "CColor") && ins.Count >= 3)
                {
                    for (int i = 0; i < 4; i++) Marshal.WriteByte(self, i, (byte)(i < ins.Count ? Engine.Num(ins[i]) : 255));
                    return true;
                }
                return false;
            }
            if (cls.StartsWith("C4DMatrix"))
            {
                if (member == "SetIdentity") { for (int i = 0; i < 16; i++) F(self, i, i % 5 == 0 ? 1 : 0); return true; }
                if ((member == "Get" || member == "GetValue" || member == "GetElement") && ins.Count == 2) { r = F(self, (int)Engine.Num(ins[0]) * 4 + (int)Engine.Num(ins[1])); return true; }
                if ((member == "Set" || member == "SetValue" || member == "SetElement") && ins.Count == 3) { F(self, (int)Engine.Num(ins[0]) * 4 + (int)Engine.Num(ins[1]), Engine.Num(ins[2])); return true; }
                return false;
            }
            return false;
        }
    }

    /// <summary>The std side of the TypeConverter translators, by the translator's native type name.</summary>
    internal static class Translate
    {
        public static Elem? ElemOf(string original)
        {
            string o = original;
            if (o.StartsWith("CalteVik::CMemoryPointer<"))
            {
                if (o.Contains("<float>")) return Elem.F32;
                if (o.Contains("<double>")) return Elem.F64;
                if (o.Contains("<unsigned short>")) return Elem.U16;
                if (o.Contains("<short>")) return Elem.I16;
                return null;
            }
            if (o.StartsWith("std::basic_string")) return o.Contains("<char,") ? Elem.StdString : Elem.WString;
            if (o.StartsWith("std::map")) return Elem.StrStrPair;
            if (o.StartsWith("std::list")) return Elem.Pointer;
            if (o.StartsWith("std::set")) return Elem.CharPtr;
            if (o == "std::vector<std::string>") return Elem.StdString;
            if (!o.StartsWith("std::vector<")) return null;
            string e = o.Substring("std::vector<".Length);
            if (e.StartsWith("std::pair<char const *,unsigned int>")) return Elem.StrUintPair;
            if (e.StartsWith("std::basic_string<wchar_t")) return Elem.WString;
            if (e.StartsWith("std::basic_string<char")) return Elem.StdString;
            if (e.StartsWith("char const *")) return Elem.CharPtr;
            if (e.StartsWith("enum ")) return Elem.I32;
            if (e.StartsWith("char,")) return Elem.I8;
            if (e.StartsWith("unsigned char,")) return Elem.U8;
            if (e.StartsWith("int,")) return Elem.I32;
            if (e.StartsWith("unsigned int,")) return Elem.U32;
            if (e.StartsWith("unsigned short,")) return Elem.U16;
            if (e.StartsWith("unsigned long,")) return Elem.U32;
            if (e.StartsWith("float,")) return Elem.F32;
            if (e.StartsWith("double,")) return Elem.F64;
            if (e.StartsWith("bool,")) return Elem.Bool;
            if (e.StartsWith("CalteVik::CColor,")) return Elem.Color;
            if (e.StartsWith("CalteVik::CSize<float>")) return Elem.SizeF;
            if (e.StartsWith("CalteVik::CRect<float>")) return Elem.RectF;
            if (e.StartsWith("CalteVik::CPoint<float>")) return Elem.PointF;
            if (e.StartsWith("CalteVik::C3DPoint<float>")) return Elem.Point3F;
            if (e.StartsWith("CalteVik::CHitInfo")) return Elem.HitInfo;
            if (e.StartsWith("CalteVik::CQuantity")) return Elem.Quantity;
            if (e.StartsWith("CalteVik::CStringPointer")) return Elem.StringPointer;
            return null;
        }
        static bool IsMemoryPointer(string o) { return o.StartsWith("CalteVik::CMemoryPointer<"); }
        static bool IsStdString(string o) { return o.StartsWith("std::basic_string"); }

        /// <summary>Managed view of a translated native value: a List&lt;object&gt; of elements, a string, or the
        /// value as is (handles, definitions).</summary>
        public static object Read(CodeDomTypeConverter.CodeDOMTranslator t, IntPtr p)
        {
            string o = t.OriginalTypeName;
            if (p == IntPtr.Zero) return null;
            if (IsStdString(o)) return Std.ReadString(p);
            Elem? e = ElemOf(o);
            if (e == null) return o == "void" || o == "QWidget" ? (object)p.ToInt64() : Heap.Read(p, (int)Math.Max(0, Math.Min(Heap.SizeOf(p), 8192)));
            var l = IsMemoryPointer(o) ? Std.ReadMemoryPointer(p, e.Value) : Std.ReadAll(p, e.Value);
            if (e == Elem.Pointer) return l.Select(x => (object)Engine.Resolve((IntPtr)x) ?? x).ToList();
            return l;
        }
        /// <summary>Writes a managed value into an existing native container (an out argument).</summary>
        public static void Write(CodeDomTypeConverter.CodeDOMTranslator t, IntPtr p, object v)
        {
            string o = t.OriginalTypeName;
            if (IsStdString(o)) { Std.DestroyString(p); Std.InitString(p, v as string ?? Convert.ToString(v), !o.Contains("<char,")); return; }
            Elem? e = ElemOf(o);
            if (e == null) return;
            IEnumerable vals = Elements(v, e.Value);
            if (IsMemoryPointer(o)) Std.FillMemoryPointer(p, e.Value, vals); else Std.Fill(p, e.Value, vals);
        }
        static IEnumerable Elements(object v, Elem e)
        {
            if (v == null) return new object[0];
            if (v is string) return new object[] { v };
            var l = new List<object>();
            if (v is IEnumerable)
                foreach (object x in (IEnumerable)v) l.Add(e == Elem.Pointer && x is EngineObject ? (object)((EngineObject)x).Block : (x is EngineObject && (e == Elem.CharPtr || e == Elem.StdString) ? ((EngineObject)x).Id : x));
            else l.Add(v);
            return l;
        }
        /// <summary>A new native container holding v, freed with the scratch memory.</summary>
        public static IntPtr NewScratch(CodeDomTypeConverter.CodeDOMTranslator t, object v)
        {
            string o = t.OriginalTypeName;
            if (o == "void" || o == "QWidget") return new IntPtr((long)Engine.Num(v));
            if (IsStdString(o))
            {
                IntPtr s = Std.NewString(v is EngineObject ? ((EngineObject)v).Id : v as string, !o.Contains("<char,"));
                return Scratch.Keep(s, x => { Std.DestroyString(x); Heap.Delete(x); });
            }
            Elem? e = ElemOf(o);
            if (e == null) return Scratch.Block(v as byte[], 256);
            if (IsMemoryPointer(o))
            {
                IntPtr mp = Std.NewMemoryPointer(e.Value, Elements(v, e.Value));
                return Scratch.Keep(mp, x => { Std.ClearMemoryPointer(x); Heap.Delete(x); });
            }
            IntPtr vec = Std.NewVector(32);
            Std.Fill(vec, e.Value, Elements(v, e.Value));
            Elem el = e.Value;
            return Scratch.Keep(vec, x => { Std.Clear(x, el); Heap.Delete(x); });
        }
    }

    /// <summary>The renderer: a blank surface of the asked size in the display's background colour
    /// (SetBackgroundColor/SetBackground on the display, else white), as a bitmap or as SVG.</summary>
    internal static class Render
    {
        static Color Background(Display d)
        {
            Color c = Color.White;
            if (d != null)
            {
                object v = d.Latest("BackgroundColor", 0) ?? d.Latest("Background", 0);
                byte[] b = v as byte[];
                if (b != null && b.Length >= 4) c = Color.FromArgb(b[3] == 0 ? 255 : b[3], b[0], b[1], b[2]);
            }
            return c;
        }
        public static Bitmap Blank(Display d, int width, int height)
        {
            var bmp = new Bitmap(Math.Max(1, width), Math.Max(1, height), PixelFormat.Format32bppArgb);
            using (var g = Graphics.FromImage(bmp)) g.Clear(Background(d));
            return bmp;
        }
        public static string Svg(Display d, int width, int height)
        {
            Color c = Background(d);
            return string.Format(System.Globalization.CultureInfo.InvariantCulture,
                "<?xml version=\"1.0\" encoding=\"UTF-8\"?>\n<svg xmlns=\"http://www.w3.org/2000/svg\" version=\"1.1\" width=\"{0}\" height=\"{1}\" viewBox=\"0 0 {0} {1}\">\n  <rect x=\"0\" y=\"0\" width=\"{0}\" height=\"{1}\" fill=\"#{2:X2}{3:X2}{4:X2}\"/>\n</svg>\n",
                width, height, c.R, c.G, c.B);
        }
        /// <summary>Writes a file; false when it cannot be written (a missing folder, no access, a failing
        /// encoder).</summary>
        public static bool Write(Action write)
        {
            try { write(); return true; }
            catch (Exception) { return false; }
        }
        public static ImageFormat FormatFor(string file)
        {
            string e = System.IO.Path.GetExtension(file ?? "").ToLowerInvariant();
            switch (e)
            {
                case ".bmp": return ImageFormat.Bmp;
                case ".jpg": case ".jpeg": return ImageFormat.Jpeg;
                case ".gif": return ImageFormat.Gif;
                case ".tif": case ".tiff": return ImageFormat.Tiff;
                case ".emf": case ".wmf": return ImageFormat.Png;
            }
            return ImageFormat.Png;
        }
    }
}
