// Stand-in for the native chart engine "ChartDisplayWfc.Net": its heap (operator new/delete, shared by
// NativeMethods.@new/delete, Module1.@new/delete and CWrapperHelper.CopyObject) and the in-memory shape of
// the std containers and value classes that cross the boundary (std::vector, std::basic_string,
// CMemoryPointer<T>, CQuantity, CHitInfo, font/colour definitions). The layouts are this stand-in's own;
// only this stand-in and the TypeConverter methods beside it read them.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Text;

namespace ChartEngine
{
    /// <summary>The engine heap: zeroed blocks; delete of an unknown or already freed block is ignored.</summary>
    internal static class Heap
    {
        private static readonly object s_Lock = new object();
        private static readonly Dictionary<long, long> s_Blocks = new Dictionary<long, long>();

        /// <summary>
        /// Blocks come back zeroed and recorded by address, whereas standard C++ operator new
        /// leaves the memory uninitialised, so code run against this stub reads zeros where
        /// uninitialised memory would hold arbitrary bytes.
        /// </summary>
        public static IntPtr New(ulong size)
        {
            long n = (long)Math.Max(size, 1UL);
            IntPtr p = Marshal.AllocHGlobal(new IntPtr(n));
            Zero(p, n);
            lock (s_Lock) s_Blocks[p.ToInt64()] = n;
            return p;
        }
        /// <summary>
        /// Deleting an address that New did not return, or one already deleted, returns quietly
        /// here, whereas in C++ deleting such a pointer is undefined behaviour.
        /// </summary>
        public static void Delete(IntPtr p)
        {
            if (p == IntPtr.Zero) return;
            bool known;
            lock (s_Lock) known = s_Blocks.Remove(p.ToInt64());
            if (!known) return;
            Engine.OnBlockFreed(p);
            Marshal.FreeHGlobal(p);
        }
        public static bool IsLive(IntPtr p)
        {
            lock (s_Lock) return s_Blocks.ContainsKey(p.ToInt64());
        }
        /// <summary>Size of a heap block, or -1 when the address is not the start of a live block.</summary>
        public static long SizeOf(IntPtr p)
        {
            long n;
            lock (s_Lock) return s_Blocks.TryGetValue(p.ToInt64(), out n) ? n : -1;
        }
        public static IntPtr Copy(IntPtr source, ulong size)
        {
            IntPtr p = New(size);
            if (source != IntPtr.Zero && size > 0)
            {
                byte[] b = new byte[(long)size];
                Marshal.Copy(source, b, 0, b.Length);
                Marshal.Copy(b, 0, p, b.Length);
            }
            return p;
        }
        private static readonly byte[] s_Zeros = new byte[4096];
        public static void Zero(IntPtr p, long n)
        {
            for (long i = 0; i < n; i += s_Zeros.Length)
                Marshal.Copy(s_Zeros, 0, p + (int)i, (int)Math.Min(s_Zeros.Length, n - i));
        }
        public static byte[] Read(IntPtr p, int n)
        {
            byte[] b = new byte[n];
            if (p != IntPtr.Zero && n > 0) Marshal.Copy(p, b, 0, n);
            return b;
        }
        public static IntPtr Ansi(string s) { return s == null ? IntPtr.Zero : Marshal.StringToHGlobalAnsi(s); }
    }

    /// <summary>
    /// Memory handed back by Invoke (result blocks, result strings, result containers). It stays valid
    /// until the next outermost Invoke on the same thread begins.
    /// </summary>
    internal static class Scratch
    {
        [ThreadStatic] private static List<KeyValuePair<IntPtr, Action<IntPtr>>> t_Items;
        public static IntPtr Keep(IntPtr p, Action<IntPtr> free)
        {
            if (t_Items == null) t_Items = new List<KeyValuePair<IntPtr, Action<IntPtr>>>();
            t_Items.Add(new KeyValuePair<IntPtr, Action<IntPtr>>(p, free));
            return p;
        }
        public static IntPtr Block(byte[] content, int minSize)
        {
            int n = Math.Max(content == null ? 0 : content.Length, minSize);
            IntPtr p = Marshal.AllocHGlobal(Math.Max(n, 1));
            Heap.Zero(p, n);
            if (content != null && content.Length > 0) Marshal.Copy(content, 0, p, content.Length);
            return Keep(p, Marshal.FreeHGlobal);
        }
        public static IntPtr Ansi(string s)
        {
            return Keep(Marshal.StringToHGlobalAnsi(s ?? ""), Marshal.FreeHGlobal);
        }
        public static void Release()
        {
            if (t_Items == null || t_Items.Count == 0) return;
            var items = t_Items;
            t_Items = new List<KeyValuePair<IntPtr, Action<IntPtr>>>();
            foreach (var kv in items)
            {
                try { kv.Value(kv.Key); } catch { }
            }
        }
    }

    /// <summary>Element kinds of the std containers and memory pointers that cross the boundary.</summary>
    internal enum Elem { I8, U8, I16, U16, I32, U32, F32, F64, Bool, Color, CharPtr, StdString, WString, SizeF, RectF, PointF, Point3F, HitInfo, Quantity, StringPointer, StrUintPair, StrStrPair, Pointer }

    /// <summary>
    /// std::vector&lt;T&gt; (and the other containers, shaped the same here): a 24-byte block holding begin,
    /// end and end-of-storage pointers; the element buffer is owned by the container.
    /// std::basic_string: a 32-byte block {data, length in characters, wide flag, spare}.
    /// CMemoryPointer&lt;T&gt;: a 16-byte block {data, count}.
    /// </summary>
    internal static class Std
    {
        public static int SizeOf(Elem e)
        {
            switch (e)
            {
                case Elem.I8: case Elem.U8: case Elem.Bool: return 1;
                case Elem.I16: case Elem.U16: return 2;
                case Elem.I32: case Elem.U32: case Elem.F32: case Elem.Color: return 4;
                case Elem.F64: case Elem.SizeF: case Elem.PointF: case Elem.CharPtr: case Elem.Pointer: return 8;
                case Elem.Point3F: return 12;
                case Elem.RectF: case Elem.StringPointer: case Elem.StrUintPair: return 16;
                case Elem.StdString: case Elem.WString: return 32;
                case Elem.HitInfo: case Elem.Quantity: return 56;
                case Elem.StrStrPair: return 64;
            }
            return 8;
        }

        // ---------- basic_string ----------
        public static IntPtr NewString(string s, bool wide)
        {
            IntPtr p = Heap.New(32);
            InitString(p, s, wide);
            return p;
        }
        /// <summary>
        /// Unlike std::basic_string, whose character type is fixed by its template argument, this
        /// layout records narrow or wide at run time in the flag at offset 16 and points at a
        /// separately allocated HGlobal copy of the text.
        /// </summary>
        public static void InitString(IntPtr p, string s, bool wide)
        {
            s = s ?? "";
            IntPtr data = wide ? Marshal.StringToHGlobalUni(s) : Marshal.StringToHGlobalAnsi(s);
            Marshal.WriteIntPtr(p, 0, data);
            Marshal.WriteInt64(p, 8, s.Length);
            Marshal.WriteInt64(p, 16, wide ? 1 : 0);
        }
        /// <summary>
        /// The stored length is not used: the text ends at the first zero character, so a string
        /// with embedded nulls comes back shorter than std::basic_string::size() would count it.
        /// </summary>
        public static string ReadString(IntPtr p)
        {
            if (p == IntPtr.Zero) return null;
            IntPtr data = Marshal.ReadIntPtr(p, 0);
            if (data == IntPtr.Zero) return "";
            bool wide = Marshal.ReadInt64(p, 16) != 0;
            return wide ? Marshal.PtrToStringUni(data) : Marshal.PtrToStringAnsi(data);
        }
        public static void DestroyString(IntPtr p)
        {
            if (p == IntPtr.Zero) return;
            IntPtr data = Marshal.ReadIntPtr(p, 0);
            if (data != IntPtr.Zero) Marshal.FreeHGlobal(data);
            Marshal.WriteIntPtr(p, 0, IntPtr.Zero);
            Marshal.WriteInt64(p, 8, 0);
        }

        // ---------- vector ----------
        public static IntPtr NewVector(ulong blockSize)
        {
            return Heap.New(blockSize);
        }
        public static int Count(IntPtr v, Elem e)
        {
            if (v == IntPtr.Zero) return 0;
            long b = Marshal.ReadIntPtr(v, 0).ToInt64(), en = Marshal.ReadIntPtr(v, IntPtr.Size).ToInt64();
            return (int)((en - b) / SizeOf(e));
        }
        public static IntPtr Begin(IntPtr v) { return v == IntPtr.Zero ? IntPtr.Zero : Marshal.ReadIntPtr(v, 0); }
        /// <summary>Frees the elements the container owns and its buffer; the container block stays.</summary>
        public static void Clear(IntPtr v, Elem e)
        {
            // Unlike std::vector::clear, which destroys the elements but keeps the capacity, this
            // also frees the element buffer and nulls all three pointers, so the container is left
            // with no storage.
            if (v == IntPtr.Zero) return;
            IntPtr b = Begin(v);
            int n = Count(v, e), sz = SizeOf(e);
            for (int i = 0; i < n && b != IntPtr.Zero; i++) FreeElement(b + i * sz, e);
            if (b != IntPtr.Zero) Marshal.FreeHGlobal(b);
            Marshal.WriteIntPtr(v, 0, IntPtr.Zero);
            Marshal.WriteIntPtr(v, IntPtr.Size, IntPtr.Zero);
            Marshal.WriteIntPtr(v, 2 * IntPtr.Size, IntPtr.Zero);
        }
        private static void FreeElement(IntPtr at, Elem e)
        {
            switch (e)
            {
                case Elem.CharPtr: case Elem.StringPointer: case Elem.StrUintPair:
                    { IntPtr s = Marshal.ReadIntPtr(at); if (s != IntPtr.Zero) Marshal.FreeHGlobal(s); break; }
                case Elem.StdString: case Elem.WString: DestroyString(at); break;
                case Elem.StrStrPair: DestroyString(at); DestroyString(at + 32); break;
            }
        }
        /// <summary>Replaces the content of the vector with the given managed values.</summary>
        public static void Fill(IntPtr v, Elem e, System.Collections.IEnumerable values)
        {
            Clear(v, e);
            var list = new List<object>();
            if (values != null) foreach (object o in values) list.Add(o);
            int sz = SizeOf(e);
            if (list.Count == 0) return;
            IntPtr b = Marshal.AllocHGlobal(list.Count * sz);
            Heap.Zero(b, list.Count * sz);
            for (int i = 0; i < list.Count; i++) WriteElement(b + i * sz, e, list[i]);
            Marshal.WriteIntPtr(v, 0, b);
            Marshal.WriteIntPtr(v, IntPtr.Size, b + list.Count * sz);
            Marshal.WriteIntPtr(v, 2 * IntPtr.Size, b + list.Count * sz);
        }
        public static List<object> ReadAll(IntPtr v, Elem e)
        {
            var r = new List<object>();
            IntPtr b = Begin(v);
            int n = Count(v, e), sz = SizeOf(e);
            for (int i = 0; i < n; i++) r.Add(ReadElement(b + i * sz, e));
            return r;
        }
        public static void WriteElement(IntPtr at, Elem e, object o)
        {
            switch (e)
            {
                case Elem.I8: Marshal.WriteByte(at, unchecked((byte)Convert.ToInt64(o))); break;
                case Elem.U8: Marshal.WriteByte(at, unchecked((byte)Convert.ToInt64(o))); break;
                case Elem.Bool: Marshal.WriteByte(at, (byte)(Convert.ToBoolean(o) ? 1 : 0)); break;
                case Elem.I16: Marshal.WriteInt16(at, Convert.ToInt16(o)); break;
                case Elem.U16: Marshal.WriteInt16(at, unchecked((short)Convert.ToInt64(o))); break;
                case Elem.I32: Marshal.WriteInt32(at, Convert.ToInt32(o)); break;
                case Elem.U32: Marshal.WriteInt32(at, unchecked((int)Convert.ToInt64(o))); break;
                case Elem.F32: Marshal.StructureToPtr(Convert.ToSingle(o), at, false); break;
                case Elem.F64: Marshal.StructureToPtr(Convert.ToDouble(o), at, false); break;
                case Elem.Pointer: Marshal.WriteIntPtr(at, o is IntPtr ? (IntPtr)o : IntPtr.Zero); break;
                case Elem.CharPtr: Marshal.WriteIntPtr(at, Heap.Ansi(o as string)); break;
                case Elem.StringPointer: Marshal.WriteIntPtr(at, Heap.Ansi(o as string)); break;
                case Elem.StdString: InitString(at, o as string, false); break;
                case Elem.WString: InitString(at, o as string, true); break;
                case Elem.StrUintPair:
                    {
                        var kv = (KeyValuePair<string, uint>)o;
                        Marshal.WriteIntPtr(at, Heap.Ansi(kv.Key)); Marshal.WriteInt32(at, 8, unchecked((int)kv.Value)); break;
                    }
                case Elem.StrStrPair:
                    {
                        var kv = (KeyValuePair<string, string>)o;
                        InitString(at, kv.Key, false); InitString(at + 32, kv.Value, false); break;
                    }
                default:
                    {
                        // byte-image elements (colours, points, rects, sizes, hit infos, quantities)
                        byte[] img = o as byte[];
                        if (img != null) Marshal.Copy(img, 0, at, Math.Min(img.Length, SizeOf(e)));
                        break;
                    }
            }
        }
        public static object ReadElement(IntPtr at, Elem e)
        {
            switch (e)
            {
                case Elem.I8: return unchecked((sbyte)Marshal.ReadByte(at));
                case Elem.U8: return Marshal.ReadByte(at);
                case Elem.Bool: return Marshal.ReadByte(at) != 0;
                case Elem.I16: return Marshal.ReadInt16(at);
                case Elem.U16: return unchecked((ushort)Marshal.ReadInt16(at));
                case Elem.I32: return Marshal.ReadInt32(at);
                case Elem.U32: return unchecked((uint)Marshal.ReadInt32(at));
                case Elem.F32: return (float)Marshal.PtrToStructure(at, typeof(float));
                case Elem.F64: return (double)Marshal.PtrToStructure(at, typeof(double));
                case Elem.Pointer: return Marshal.ReadIntPtr(at);
                case Elem.CharPtr: case Elem.StringPointer: return Marshal.PtrToStringAnsi(Marshal.ReadIntPtr(at));
                case Elem.StdString: case Elem.WString: return ReadString(at);
                case Elem.StrUintPair: return new KeyValuePair<string, uint>(Marshal.PtrToStringAnsi(Marshal.ReadIntPtr(at)), unchecked((uint)Marshal.ReadInt32(at, 8)));
                case Elem.StrStrPair: return new KeyValuePair<string, string>(ReadString(at), ReadString(at + 32));
                default: return Heap.Read(at, SizeOf(e));
            }
        }

        // ---------- CMemoryPointer<T> ----------
        public static IntPtr NewMemoryPointer(Elem e, System.Collections.IEnumerable values)
        {
            IntPtr mp = Heap.New(16);
            FillMemoryPointer(mp, e, values);
            return mp;
        }
        public static void FillMemoryPointer(IntPtr mp, Elem e, System.Collections.IEnumerable values)
        {
            ClearMemoryPointer(mp);
            var list = new List<object>();
            if (values != null) foreach (object o in values) list.Add(o);
            int sz = SizeOf(e);
            IntPtr b = list.Count == 0 ? IntPtr.Zero : Marshal.AllocHGlobal(list.Count * sz);
            for (int i = 0; i < list.Count; i++) WriteElement(b + i * sz, e, list[i]);
            Marshal.WriteIntPtr(mp, 0, b);
            Marshal.WriteInt64(mp, 8, list.Count);
        }
        public static List<object> ReadMemoryPointer(IntPtr mp, Elem e)
        {
            var r = new List<object>();
            if (mp == IntPtr.Zero) return r;
            IntPtr b = Marshal.ReadIntPtr(mp, 0);
            long n = Marshal.ReadInt64(mp, 8);
            for (int i = 0; i < n && b != IntPtr.Zero; i++) r.Add(ReadElement(b + i * SizeOf(e), e));
            return r;
        }
        public static void ClearMemoryPointer(IntPtr mp)
        {
            if (mp == IntPtr.Zero) return;
            IntPtr b = Marshal.ReadIntPtr(mp, 0);
            if (b != IntPtr.Zero) Marshal.FreeHGlobal(b);
            Marshal.WriteIntPtr(mp, 0, IntPtr.Zero);
            Marshal.WriteInt64(mp, 8, 0);
        }

        // ---------- value classes ----------
        // CQuantity (56 bytes): value double @0, unit int32 @8, font resource id (ANSI, inline) @16..55.
        public static void WriteQuantity(IntPtr q, double value, int unit, string font)
        {
            Marshal.StructureToPtr(value, q, false);
            Marshal.WriteInt32(q, 8, unit);
            WriteInline(q + 16, 40, font);
        }
        public static double QuantityValue(IntPtr q) { return (double)Marshal.PtrToStructure(q, typeof(double)); }
        public static int QuantityUnit(IntPtr q) { return Marshal.ReadInt32(q, 8); }
        public static string QuantityFont(IntPtr q) { return ReadInline(q + 16, 40); }
        public static void WriteInline(IntPtr at, int capacity, string s)
        {
            byte[] b = Encoding.Default.GetBytes(s ?? "");
            int n = Math.Min(b.Length, capacity - 1);
            for (int i = 0; i < capacity; i++) Marshal.WriteByte(at, i, i < n ? b[i] : (byte)0);
        }
        public static string ReadInline(IntPtr at, int capacity)
        {
            byte[] b = Heap.Read(at, capacity);
            int n = Array.IndexOf(b, (byte)0);
            if (n < 0) n = capacity;
            return Encoding.Default.GetString(b, 0, n);
        }
    }
}
