// Stand-in for the native chart engine "ChartDisplayWfc.Net": managed <-> native conversion of the
// translator types (std containers, CMemoryPointer<T>, font and colour definitions), used by the
// TypeConverter methods in TypeConverter.Engine.cs.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;

namespace ChartEngine
{
    internal static class Translators
    {
        // ColorDefinition block (80 bytes): bTakeDefault @0, line style @4, fill style @8, foreground
        // colour @12, background colour @16, line width CQuantity @24.
        const int ColorDefinitionSize = 80;

        public static IntPtr ReferenceOf(object wrapper)
        {
            return wrapper == null ? IntPtr.Zero : CWrapperHelper.ReferenceAddress(wrapper, wrapper.GetType());
        }
        static object ElementOf(object item, Elem e)
        {
            if (item == null) return null;
            switch (e)
            {
                case Elem.Color:
                    if (item is DordeNia.WColor) { var c = (DordeNia.WColor)item; return new byte[] { c.red, c.green, c.blue, c.alpha }; }
                    break;
                case Elem.HitInfo:
                    {
                        var h = item as DordeNia.WHitInfo;
                        if (h == null) break;
                        IntPtr t = Marshal.AllocHGlobal(56);
                        try
                        {
                            Heap.Zero(t, 56);
                            Std.WriteInline(t, 32, h.m_sObjectID);
                            Marshal.WriteInt32(t, 32, h.m_nHitId); Marshal.WriteInt32(t, 36, h.m_nItemIndex);
                            Marshal.WriteInt32(t, 40, h.m_nHDistance); Marshal.WriteInt32(t, 44, h.m_nVDistance);
                            Marshal.WriteInt32(t, 48, h.m_nZOrder);
                            return Heap.Read(t, 56);
                        }
                        finally { Marshal.FreeHGlobal(t); }
                    }
                case Elem.Pointer: return ReferenceOf(item);
                case Elem.StringPointer:
                    {
                        if (item is string) return item;
                        IntPtr r = ReferenceOf(item);
                        return r == IntPtr.Zero ? null : Marshal.PtrToStringAnsi(Marshal.ReadIntPtr(r));
                    }
                case Elem.SizeF: case Elem.RectF: case Elem.PointF: case Elem.Point3F: case Elem.Quantity:
                    {
                        IntPtr r = ReferenceOf(item);
                        return r == IntPtr.Zero ? new byte[Std.SizeOf(e)] : Heap.Read(r, Std.SizeOf(e));
                    }
            }
            return item;
        }
        static IEnumerable Items(object managed, Elem e)
        {
            var l = new List<object>();
            if (managed == null) return l;
            if (managed is string) { l.Add(managed); return l; }
            if (managed is IDictionary)
            {
                foreach (DictionaryEntry de in (IDictionary)managed)
                {
                    if (e == Elem.StrUintPair) l.Add(new KeyValuePair<string, uint>((string)de.Key, Convert.ToUInt32(de.Value)));
                    else l.Add(new KeyValuePair<string, string>((string)de.Key, Convert.ToString(de.Value)));
                }
                return l;
            }
            foreach (object o in (IEnumerable)managed) l.Add(ElementOf(o, e));
            return l;
        }

        public static unsafe IntPtr ToNative(string original, object managed, string info)
        {
            if (original == "CalteVik::IFontResourceSet::FontDefinition") return FontToNative(managed as DordeNia.WFontDefinition);
            if (original == "CalteVik::IStyleResourceSet::ColorDefinition") return ColorToNative(managed as DordeNia.WColorDefinition);
            if (original.StartsWith("std::basic_string"))
                return Std.NewString(managed as string, !original.Contains("<char,"));
            Elem? e = Translate.ElemOf(original);
            if (e == null) return IntPtr.Zero;
            if (original.StartsWith("CalteVik::CMemoryPointer<")) return Std.NewMemoryPointer(e.Value, Items(managed, e.Value));
            IntPtr v = Heap.New(original.StartsWith("std::vector<bool,") ? 32UL : 24UL);
            Std.Fill(v, e.Value, Items(managed, e.Value));
            return v;
        }

        public static object ToManaged(string original, Type managedType, IntPtr native, string info)
        {
            if (original == "CalteVik::IFontResourceSet::FontDefinition") return FontToManaged(native);
            if (original == "CalteVik::IStyleResourceSet::ColorDefinition") return ColorToManaged(native);
            if (native == IntPtr.Zero) return managedType == typeof(string) ? null : Activator.CreateInstance(managedType);
            if (original.StartsWith("std::basic_string")) return Std.ReadString(native);
            Elem? e = Translate.ElemOf(original);
            object result = Activator.CreateInstance(managedType);
            if (e == null) return result;
            bool mp = original.StartsWith("CalteVik::CMemoryPointer<");
            int n = mp ? (int)Marshal.ReadInt64(native, 8) : Std.Count(native, e.Value);
            IntPtr b = mp ? Marshal.ReadIntPtr(native, 0) : Std.Begin(native);
            int sz = Std.SizeOf(e.Value);
            if (result is IDictionary)
            {
                var d = (IDictionary)result;
                for (int i = 0; i < n; i++)
                {
                    object kv = Std.ReadElement(b + i * sz, e.Value);
                    if (kv is KeyValuePair<string, uint>) { var p = (KeyValuePair<string, uint>)kv; if (p.Key != null) d[p.Key] = p.Value; }
                    else { var p = (KeyValuePair<string, string>)kv; if (p.Key != null) d[p.Key] = p.Value; }
                }
                return result;
            }
            var list = (IList)result;
            Type et = managedType.IsGenericType ? managedType.GetGenericArguments()[0] : typeof(object);
            for (int i = 0; i < n; i++)
            {
                IntPtr at = b + i * sz;
                list.Add(ElementToManaged(at, e.Value, et));
            }
            return result;
        }
        static object ElementToManaged(IntPtr at, Elem e, Type et)
        {
            if (et == typeof(DordeNia.WColor))
                return new DordeNia.WColor(Marshal.ReadByte(at, 0), Marshal.ReadByte(at, 1), Marshal.ReadByte(at, 2), Marshal.ReadByte(at, 3));
            if (et == typeof(DordeNia.WHitInfo))
                return new DordeNia.WHitInfo
                {
                    m_sObjectID = Std.ReadInline(at, 32), m_nHitId = Marshal.ReadInt32(at, 32), m_nItemIndex = Marshal.ReadInt32(at, 36),
                    m_nHDistance = Marshal.ReadInt32(at, 40), m_nVDistance = Marshal.ReadInt32(at, 44), m_nZOrder = Marshal.ReadInt32(at, 48)
                };
            if (et == typeof(string)) return Std.ReadElement(at, e) as string;
            if (et.IsPrimitive)
            {
                object v = Std.ReadElement(at, e);
                return et == typeof(sbyte) ? unchecked((sbyte)Convert.ToInt64(v)) : Engine.Coerce(v, et);
            }
            if (et.IsClass)
            {
                IntPtr p = at;
                if (e == Elem.Pointer) p = Marshal.ReadIntPtr(at);
                else if (e == Elem.StringPointer)
                {
                    // a CStringPointer block of its own, pointing at a copy of the string
                    p = Heap.New(16);
                    Marshal.WriteIntPtr(p, Heap.Ansi(Std.ReadElement(at, e) as string));
                }
                return Activator.CreateInstance(et, new object[] { p });
            }
            return Std.ReadElement(at, e);
        }

        public static void Destroy(string original, IntPtr native)
        {
            if (native == IntPtr.Zero) return;
            if (original == "CalteVik::IStyleResourceSet::ColorDefinition") { Heap.Delete(native); return; }
            if (original.StartsWith("std::basic_string")) { Std.DestroyString(native); Heap.Delete(native); return; }
            Elem? e = Translate.ElemOf(original);
            if (original.StartsWith("CalteVik::CMemoryPointer<")) Std.ClearMemoryPointer(native);
            else if (e != null) Std.Clear(native, e.Value);
            Heap.Delete(native);
        }

        // ---------------------------------------------------------------- definitions
        static unsafe IntPtr FontToNative(DordeNia.WFontDefinition f)
        {
            IntPtr p = Heap.New((ulong)sizeof(CalteVik.IFontResourceSet.FontDefinition));
            if (f == null) return p;
            var d = (CalteVik.IFontResourceSet.FontDefinition*)p;
            d->bTakeDefault = (byte)(f.bTakeDefault ? 1 : 0);
            d->bBold = (byte)(f.bBold ? 1 : 0);
            d->bItalic = (byte)(f.bItalic ? 1 : 0);
            d->bUnderline = (byte)(f.bUnderline ? 1 : 0);
            Std.WriteInline((IntPtr)d->Family, 64, f.Family);
            if (f.Size != null) Std.WriteQuantity((IntPtr)(&d->Size), f.Size.m_dValue, f.Size.m_eUnit, f.Size.m_FontResourceId);
            return p;
        }
        static unsafe DordeNia.WFontDefinition FontToManaged(IntPtr p)
        {
            var f = new DordeNia.WFontDefinition();
            if (p == IntPtr.Zero) return f;
            var d = (CalteVik.IFontResourceSet.FontDefinition*)p;
            f.bTakeDefault = d->bTakeDefault != 0; f.bBold = d->bBold != 0; f.bItalic = d->bItalic != 0; f.bUnderline = d->bUnderline != 0;
            f.Family = Std.ReadInline((IntPtr)d->Family, 64);
            IntPtr q = (IntPtr)(&d->Size);
            f.Size.m_dValue = Std.QuantityValue(q); f.Size.m_eUnit = Std.QuantityUnit(q); f.Size.m_FontResourceId = Std.QuantityFont(q);
            return f;
        }
        static IntPtr ColorToNative(DordeNia.WColorDefinition c)
        {
            IntPtr p = Heap.New(ColorDefinitionSize);
            if (c == null) return p;
            Marshal.WriteByte(p, 0, (byte)(c.bTakeDefault ? 1 : 0));
            Marshal.WriteInt32(p, 4, c.eLineStyle);
            Marshal.WriteInt32(p, 8, c.eFillStyle);
            Marshal.Copy(new[] { c.ForegroundColor.red, c.ForegroundColor.green, c.ForegroundColor.blue, c.ForegroundColor.alpha }, 0, p + 12, 4);
            Marshal.Copy(new[] { c.BackgroundColor.red, c.BackgroundColor.green, c.BackgroundColor.blue, c.BackgroundColor.alpha }, 0, p + 16, 4);
            if (c.LineWidth != null) Std.WriteQuantity(p + 24, c.LineWidth.m_dValue, c.LineWidth.m_eUnit, c.LineWidth.m_FontResourceId);
            return p;
        }
        static DordeNia.WColorDefinition ColorToManaged(IntPtr p)
        {
            var c = new DordeNia.WColorDefinition();
            if (p == IntPtr.Zero) return c;
            c.bTakeDefault = Marshal.ReadByte(p, 0) != 0;
            c.eLineStyle = Marshal.ReadInt32(p, 4);
            c.eFillStyle = Marshal.ReadInt32(p, 8);
            c.ForegroundColor = new DordeNia.WColor(Marshal.ReadByte(p, 12), Marshal.ReadByte(p, 13), Marshal.ReadByte(p, 14), Marshal.ReadByte(p, 15));
            c.BackgroundColor = new DordeNia.WColor(Marshal.ReadByte(p, 16), Marshal.ReadByte(p, 17), Marshal.ReadByte(p, 18), Marshal.ReadByte(p, 19));
            c.LineWidth.m_dValue = Std.QuantityValue(p + 24); c.LineWidth.m_eUnit = Std.QuantityUnit(p + 24); c.LineWidth.m_FontResourceId = Std.QuantityFont(p + 24);
            return c;
        }
    }
}
