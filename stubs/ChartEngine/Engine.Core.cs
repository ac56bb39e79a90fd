// Stand-in for the native chart engine "ChartDisplayWfc.Net": the generic member call. NativeMethods.Invoke
// lands here with the native object's address, the member name, the member's native signature and the
// arguments CWrapperHelper.ConvertArgs produced; results are handed back the way ConvertReturn and
// ReConvertArgs read them (see SPEC "The chart engine boundary").
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Reflection;
using System.Runtime.InteropServices;

namespace ChartEngine
{
    /// <summary>What CWrapperHelper.CallNative knows about the wrapper member being called.</summary>
    internal sealed class CallInfo
    {
        public MethodBase Method;
        public Type ReturnType;
    }

    /// <summary>One decoded argument.</summary>
    internal sealed class Arg
    {
        public string Sig = "", Base = "";
        public int Level;
        public object Raw, Value;
        public bool Out;
        public Type Managed;
        public IntPtr Slot;
        public CodeDomTypeConverter.CodeDOMTranslator Translator;
        public bool IsString, IsEnum;
        public override string ToString() { return Engine.Show(Value); }
    }

    internal static partial class Engine
    {
        private static readonly object s_Lock = new object();
        private static readonly Dictionary<long, EngineObject> s_ByBlock = new Dictionary<long, EngineObject>();
        private static readonly Dictionary<long, EngineObject> s_BySerial = new Dictionary<long, EngineObject>();
        [ThreadStatic] private static CallInfo t_Next;
        [ThreadStatic] private static int t_Depth;

        public static void SetCallInfo(MethodBase m, Type ret) { t_Next = new CallInfo { Method = m, ReturnType = ret }; }

        // ------------------------------------------------------------------ registry
        public static void Register(EngineObject o)
        {
            lock (s_Lock) { s_ByBlock[o.Block.ToInt64()] = o; s_BySerial[o.Serial] = o; }
        }
        public static void Kill(EngineObject o)
        {
            if (o == null || o.Destroyed) return;
            o.Destroyed = true;
            foreach (var c in o.Children.Values) Kill(c);
            if (o.GuiData != null)
            {
                foreach (var cb in o.GuiData.Callbacks.ToArray())
                    FireTerminated(o.GuiData, cb.Key, cb.Value);
                Kill(o.GuiData);
            }
            lock (s_Lock) { s_ByBlock.Remove(o.Block.ToInt64()); s_BySerial.Remove(o.Serial); }
        }
        public static void OnBlockFreed(IntPtr p)
        {
            EngineObject o;
            lock (s_Lock) s_ByBlock.TryGetValue(p.ToInt64(), out o);
            if (o == null) return;
            // The block of a display (CChartDisplay wrapper) going away ends the display.
            if (o is Display)
            {
                foreach (var id in ((Display)o).AllIds()) ((Display)o).Destroy(id);
                foreach (var part in ((Display)o).Parts.Values) Kill(part);
                Kill(o);
            }
            else
            {
                lock (s_Lock) s_ByBlock.Remove(p.ToInt64());
            }
        }
        /// <summary>The engine object at an address: an object block, a byte copy of one, or a
        /// smart-pointer block pointing at one.</summary>
        public static EngineObject Resolve(IntPtr p) { return Resolve(p, false); }
        /// <param name="smartPtr">p is known to be a smart-pointer block (its first word may be read even
        /// when the block is not from the engine heap).</param>
        public static EngineObject Resolve(IntPtr p, bool smartPtr)
        {
            if (p == IntPtr.Zero) return null;
            EngineObject o;
            lock (s_Lock) if (s_ByBlock.TryGetValue(p.ToInt64(), out o)) return o.Destroyed ? null : o;
            long size = Heap.SizeOf(p);
            if (size >= 16 || size < 0)
            {
                if (size >= 16 && Marshal.ReadInt64(p) == EngineObject.Magic)
                {
                    lock (s_Lock) if (s_BySerial.TryGetValue(Marshal.ReadInt64(p, 8), out o)) return o.Destroyed ? null : o;
                }
                if (size >= 8 || size < 0)
                {
                    // smart-pointer block: first word is the object's address
                    IntPtr inner = size >= 8 || smartPtr ? Marshal.ReadIntPtr(p) : IntPtr.Zero;
                    if (inner != IntPtr.Zero)
                        lock (s_Lock) if (s_ByBlock.TryGetValue(inner.ToInt64(), out o)) return o.Destroyed ? null : o;
                }
            }
            return null;
        }
        public static Display ResolveDisplay(IntPtr p)
        {
            EngineObject o = Resolve(p);
            return o == null ? null : (o as Display ?? o.Display);
        }

        // ------------------------------------------------------------------ helpers
        public static string BareClass(string n)
        {
            if (n == null) return "";
            n = n.Replace("CalteVik::", "").Replace("DordeNia.", "").TrimEnd('*', ' ');
            if (n.StartsWith("WP_")) n = n.Substring(3);
            if (n.StartsWith("CI") && n.Length > 2 && char.IsUpper(n[2])) n = n.Substring(2);
            else if (n.Length > 1 && (n[0] == 'C' || n[0] == 'I') && char.IsUpper(n[1])) n = n.Substring(1);
            return n;
        }
        public static bool SameValue(object a, object b)
        {
            if (a == null || b == null) return a == null && b == null;
            if (a is EngineObject || b is EngineObject)
            {
                if (a is string) return ((EngineObject)b).Id == (string)a;
                if (b is string) return ((EngineObject)a).Id == (string)b;
                return ReferenceEquals(a, b);
            }
            if (a is string || b is string) return string.Equals(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture));
            if (a is byte[] && b is byte[]) return StructuralComparisons.StructuralEqualityComparer.Equals(a, b);
            double da, db;
            if (TryNumber(a, out da) && TryNumber(b, out db)) return da == db;
            return a.Equals(b);
        }
        public static bool TryNumber(object o, out double d)
        {
            d = 0;
            if (o == null) return false;
            if (o is bool) { d = (bool)o ? 1 : 0; return true; }
            if (o is Enum) { d = Convert.ToInt64(o); return true; }
            if (o is IConvertible && !(o is string))
            {
                try { d = Convert.ToDouble(o, CultureInfo.InvariantCulture); return true; } catch { return false; }
            }
            return false;
        }
        public static double Num(object o) { double d; return TryNumber(o, out d) ? d : 0; }
        public static string Show(object o)
        {
            if (o == null) return "null";
            if (o is EngineObject) return ((EngineObject)o).Id;
            if (o is byte[]) return BitConverter.ToString((byte[])o);
            if (o is IEnumerable && !(o is string))
            {
                var parts = new List<string>();
                foreach (object x in (IEnumerable)o) parts.Add(Show(x));
                return "[" + string.Join(",", parts) + "]";
            }
            return Convert.ToString(o, CultureInfo.InvariantCulture);
        }

        static readonly HashSet<string> s_Primitive = new HashSet<string> {
            "bool","char","signed char","unsigned char","short","unsigned short","int","unsigned int","long","unsigned long",
            "__int64","unsigned __int64","long long","unsigned long long","float","double","wchar_t","size_t" };

        public static void SplitType(string t, out string bas, out int level)
        {
            t = (t ?? "").Replace("&", "").Trim();
            if (t.StartsWith("const ")) t = t.Substring(6).Trim();
            level = 0;
            while (t.EndsWith("*")) { level++; t = t.Substring(0, t.Length - 1).TrimEnd(); }
            bas = t;
        }
        static IntPtr Deref(IntPtr p, int times)
        {
            for (int i = 0; i < times && p != IntPtr.Zero; i++) p = Marshal.ReadIntPtr(p);
            return p;
        }

        // ------------------------------------------------------------------ Invoke
        public static IntPtr Invoke(IntPtr self, string member, List<string> signature, List<object> args, string returnType)
        {
            CallInfo ci = t_Next; t_Next = null;
            if (t_Depth == 0) Scratch.Release();
            t_Depth++;
            try
            {
                ParameterInfo[] ps = ci != null && ci.Method != null ? ci.Method.GetParameters() : new ParameterInfo[0];
                var decoded = new List<Arg>();
                for (int i = 0; args != null && i < args.Count; i++)
                    decoded.Add(Decode(i < (signature == null ? 0 : signature.Count) ? signature[i] : "", args[i], i < ps.Length ? ps[i] : null));
                Type managedRet = ci != null ? ci.ReturnType : null;
                string declaring = ci != null && ci.Method != null && ci.Method.DeclaringType != null ? ci.Method.DeclaringType.Name : null;

                object result;
                EngineObject obj = Resolve(self);
                bool handled = false;
                result = null;
                if (obj == null && self == IntPtr.Zero && (member == "Create" || member == "Find"))
                {
                    // static CSmartPtr<C,I>::Create(class, id, display) / Find(id, display)
                    handled = true;
                    result = CreateOrFind(member, decoded);
                }
                if (obj == null && !handled)
                    handled = Values.TryInvoke(self, declaring, member, decoded, returnType, managedRet, out result);
                if (!handled)
                {
                    if (obj == null) obj = Adopt(self, declaring, member);
                    result = Behaviour.Call(obj, member, decoded, returnType ?? "void", managedRet);
                }
                // setters read their by-ref arguments (ref arrays, ref strings) and give nothing back
                bool setter = member.StartsWith("Set") || member.StartsWith("Append") || member.StartsWith("Overwrite");
                if (!setter || obj is GuiData) foreach (Arg a in decoded) if (a.Out) WriteBack(a);
                IntPtr r = Encode(result, returnType ?? "void", managedRet);
                if (t_Depth == 1 && !IsQuery(member)) Behaviour.NotifyWatchers();
                return r;
            }
            finally { t_Depth--; }
        }
        static EngineObject CreateOrFind(string member, List<Arg> args)
        {
            Display d = null;
            var strs = new List<string>();
            foreach (Arg a in args)
            {
                if (a.Value is EngineObject && d == null) d = (a.Value as Display) ?? ((EngineObject)a.Value).Display;
                else if (a.Value is string) strs.Add((string)a.Value);
            }
            if (d == null) return null;
            if (member == "Create") return strs.Count >= 2 ? d.Create(strs[0], strs[1]) : null;
            return strs.Count >= 1 ? d.Find(strs[strs.Count - 1]) : null;
        }
        public static bool IsQuery(string m)
        {
            return m.StartsWith("Get") || m.StartsWith("Is") || m.StartsWith("Has") || m.StartsWith("Can");
        }
        /// <summary>An address the engine has not seen: a block the library allocated for a native object it
        /// constructs itself. It becomes an object of the wrapper's class, outside any display.</summary>
        static EngineObject Adopt(IntPtr self, string declaring, string member)
        {
            if (self == IntPtr.Zero) return new EngineObject(declaring ?? member, "", null, IntPtr.Zero);
            var o = new EngineObject(declaring ?? "CObject", "", null, self);
            return o;
        }

        static Arg Decode(string sig, object raw, ParameterInfo p)
        {
            var a = new Arg { Sig = sig ?? "", Raw = raw };
            SplitType(a.Sig, out a.Base, out a.Level);
            Type t = p != null ? p.ParameterType : null;
            bool byRef = t != null && t.IsByRef;
            if (byRef) t = t.GetElementType();
            a.Managed = t;
            a.Translator = CodeDomTypeConverter.TypeConverter.GetTranslator(a.Base);
            a.IsString = t == typeof(string) && a.Translator == null;
            a.IsEnum = t != null ? t.IsEnum : (!s_Primitive.Contains(a.Base) && a.Base.Contains("::") && a.Level == 0 && a.Translator == null);
            if (raw == null) { a.Out = byRef; return a; }
            if (!(raw is IntPtr)) { a.Value = raw; return a; }
            IntPtr ptr = (IntPtr)raw;
            if (a.Translator != null)
            {
                a.Slot = ptr;
                a.Value = Translate.Read(a.Translator, ptr);
                a.Out = byRef;
                return a;
            }
            if (a.IsString || (t == null && a.Base == "char" && a.Level >= 1))
            {
                a.IsString = true;
                a.Slot = ptr;
                a.Value = ptr == IntPtr.Zero ? null : Marshal.PtrToStringAnsi(Deref(ptr, Math.Max(0, a.Level - 1)));
                a.Out = byRef;
                return a;
            }
            if (a.IsEnum)
            {
                IntPtr at = Deref(ptr, Math.Max(0, a.Level - 1));
                a.Slot = at;
                a.Value = at == IntPtr.Zero ? 0 : Marshal.ReadInt32(at);
                a.Out = byRef;
                return a;
            }
            if (t != null && t.IsArray && t.GetElementType().IsValueType)
            {
                // a value array in one heap block ("double*"): its length is the block's size
                IntPtr at = Deref(ptr, Math.Max(0, a.Level - 1));
                a.Slot = at;
                Array arr = CodeDomTypeConverter.TypeConverter.BlockToArray(at, t.GetElementType(), null);
                var l = new List<object>();
                foreach (object x in arr) l.Add(x);
                a.Value = l;
                a.Out = byRef;
                return a;
            }
            if (t != null && (t.IsPrimitive || (t.IsValueType && !t.IsEnum)))
            {
                // by-ref primitive or struct: a block holding the value
                IntPtr at = Deref(ptr, Math.Max(0, a.Level - 1));
                a.Slot = at;
                try { a.Value = at == IntPtr.Zero ? null : Marshal.PtrToStructure(at, t); } catch { a.Value = null; }
                a.Out = byRef;
                return a;
            }
            if (t == null && s_Primitive.Contains(a.Base) && a.Level == 0)
            {
                a.Slot = ptr; a.Out = true;
                a.Managed = ManagedOf(a.Base);
                a.Value = Marshal.PtrToStructure(ptr, a.Managed);
                return a;
            }
            // wrapper object: the address of an engine object or of a value block
            IntPtr objPtr = Deref(ptr, Math.Max(0, a.Level - 1));
            EngineObject o = Resolve(objPtr);
            a.Slot = objPtr;
            if (o != null) a.Value = o;
            else
            {
                long n = Heap.SizeOf(objPtr);
                a.Value = objPtr == IntPtr.Zero ? null : (object)Heap.Read(objPtr, (int)(n > 0 ? Math.Min(n, 8192) : Values.SizeOfNative(a.Base, t)));
            }
            a.Out = byRef;
            return a;
        }
        public static Type ManagedOf(string b)
        {
            switch (b)
            {
                case "bool": return typeof(bool);
                case "char": case "signed char": return typeof(sbyte);
                case "unsigned char": return typeof(byte);
                case "short": return typeof(short);
                case "unsigned short": case "wchar_t": return typeof(ushort);
                case "int": case "long": return typeof(int);
                case "unsigned int": case "unsigned long": return typeof(uint);
                case "__int64": case "long long": return typeof(long);
                case "unsigned __int64": case "unsigned long long": case "size_t": return typeof(ulong);
                case "float": return typeof(float);
                case "double": return typeof(double);
            }
            return null;
        }
        public static object Coerce(object v, Type t)
        {
            if (t == null) return v;
            if (v == null) return t.IsValueType ? Activator.CreateInstance(t) : null;
            if (t.IsInstanceOfType(v)) return v;
            if (t.IsEnum) return Enum.ToObject(t, Convert.ToInt64(Num(v)));
            if (t == typeof(string)) return v is EngineObject ? ((EngineObject)v).Id : Convert.ToString(v, CultureInfo.InvariantCulture);
            if (t == typeof(bool)) return Num(v) != 0;
            if (t.IsPrimitive)
            {
                double d = Num(v);
                if (t == typeof(float)) return (float)d;
                if (t == typeof(double)) return d;
                try { return Convert.ChangeType(Math.Round(d), t, CultureInfo.InvariantCulture); }
                catch { return Activator.CreateInstance(t); }
            }
            return v;
        }
        static void WriteBack(Arg a)
        {
            if (!a.Out) return;
            object v = a.Value;
            try
            {
                if (a.Translator != null) { if (a.Slot != IntPtr.Zero) Translate.Write(a.Translator, a.Slot, v); return; }
                if (a.Slot == IntPtr.Zero) return;
                if (a.Managed != null && a.Managed.IsArray)
                {
                    Type et = a.Managed.GetElementType();
                    Type rt = et.IsEnum ? Enum.GetUnderlyingType(et) : et;
                    int sz = Marshal.SizeOf(rt);
                    long cap = Heap.SizeOf(a.Slot) / sz;
                    int i = 0;
                    if (v is IEnumerable) foreach (object x in (IEnumerable)v) { if (i >= cap) break; Marshal.StructureToPtr(Coerce(x, rt), a.Slot + sz * i++, false); }
                    return;
                }
                if (a.IsString)
                {
                    string s = v is EngineObject ? ((EngineObject)v).Id : Convert.ToString(v, CultureInfo.InvariantCulture) ?? "";
                    if (a.Level >= 2) { Marshal.WriteIntPtr(Deref(a.Slot, a.Level - 2), Scratch.Ansi(s)); return; }
                    // in place, within the caller's buffer
                    string old = Marshal.PtrToStringAnsi(a.Slot) ?? "";
                    long cap = Math.Max(Heap.SizeOf(a.Slot) - 1, old.Length);
                    Std.WriteInline(a.Slot, (int)cap + 1, s.Length > cap ? s.Substring(0, (int)cap) : s);
                    return;
                }
                if (a.IsEnum) { Marshal.WriteInt32(a.Slot, (int)Num(v)); return; }
                if (a.Managed != null && (a.Managed.IsPrimitive || (a.Managed.IsValueType && !a.Managed.IsEnum)))
                {
                    if (a.Managed.IsPrimitive) Marshal.StructureToPtr(Coerce(v, a.Managed), a.Slot, false);
                    else if (v != null && a.Managed.IsInstanceOfType(v)) Marshal.StructureToPtr(v, a.Slot, false);
                    else if (v is byte[]) Marshal.Copy((byte[])v, 0, a.Slot, Math.Min(((byte[])v).Length, Marshal.SizeOf(a.Managed)));
                    return;
                }
                byte[] img = v as byte[];
                if (img != null)
                {
                    long n = Heap.SizeOf(a.Slot);
                    int len = (int)(n > 0 ? Math.Min(n, img.Length) : img.Length);
                    Marshal.Copy(img, 0, a.Slot, len);
                }
            }
            catch { }
        }

        // ------------------------------------------------------------------ results
        static IntPtr Encode(object v, string nat, Type managed)
        {
            string bas; int level;
            SplitType(nat, out bas, out level);
            if (bas == "void" && level == 0) return IntPtr.Zero;
            if (managed == typeof(void)) return IntPtr.Zero;
            var tr = CodeDomTypeConverter.TypeConverter.GetTranslator(bas);
            if (tr != null) return Translate.NewScratch(tr, v);
            if (bas.StartsWith("CalteVik::CSmartPtr") || bas.StartsWith("CSmartPtr"))
            {
                EngineObject o = v as EngineObject;
                return o == null ? Scratch.Block(null, 16) : o.SmartPtr;
            }
            if (managed == typeof(string) || (bas == "char" && level >= 1) || (bas == "wchar_t" && level >= 1))
            {
                if (v == null) return IntPtr.Zero;
                return Scratch.Ansi(v is EngineObject ? ((EngineObject)v).Id : Convert.ToString(v, CultureInfo.InvariantCulture));
            }
            if (managed != null && managed.IsEnum || (managed == null && level == 0 && bas.Contains("::") && !bas.StartsWith("CalteVik::C")))
            {
                byte[] b = BitConverter.GetBytes((int)Num(v));
                return Scratch.Block(b, 8);
            }
            Type prim = managed != null && managed.IsPrimitive ? managed : (level == 0 ? ManagedOf(bas) : null);
            if (prim != null)
            {
                object c = Coerce(v, prim);
                if (prim == typeof(bool)) return Scratch.Block(BitConverter.GetBytes((bool)c ? 1 : 0), 8);
                IntPtr p = Scratch.Block(null, Math.Max(8, Marshal.SizeOf(prim)));
                Marshal.StructureToPtr(c, p, false);
                return p;
            }
            if (v is EngineObject) return ((EngineObject)v).Block;
            if (level >= 1 && v == null) return IntPtr.Zero;
            if (managed != null && managed.IsValueType && v != null && managed.IsInstanceOfType(v))
            {
                IntPtr p = Scratch.Block(null, Marshal.SizeOf(managed));
                Marshal.StructureToPtr(v, p, false);
                return p;
            }
            // value class built by its (IntPtr) constructor: a block of at least the native size
            return Scratch.Block(v as byte[], 8192);
        }
    }
}
