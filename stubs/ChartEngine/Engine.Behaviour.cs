// Stand-in for the native chart engine "ChartDisplayWfc.Net": what members do. Generic rule: SetX stores its
// arguments under X; GetX/IsX/X answer the latest stored X whose leading (key) arguments match, writing the
// remaining stored values to the out arguments and/or returning the next one; IsXSetY tells whether SetXY was
// the latest setter of X. Specific behaviours, computed from what callers handed in: object creation/lookup by
// class and id, clones (copies of the stored values), scale range per orientation (automatic, i.e. the extent
// of the chart's curve data, until one is set and after SetScaleRangeAutomatically), a curve's facade data in
// the data objects it shows, the GUI data view (viewport, its scaled corners, zoom state, marker position) with
// its callbacks, data arrays (values, count, ring buffer, tuples), equidistant data, the marker position from
// its tuple or its referenced trace, and blank image export. The list of special member names is below (s_Special).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;

namespace ChartEngine
{
    internal static class Behaviour
    {
        // ------------------------------------------------------------------ entry
        public static object Call(EngineObject self, string member, List<Arg> args, string nat, Type managedRet)
        {
            object r;
            if (self is GuiData && GuiDataCall((GuiData)self, member, args, out r)) return r;
            if (self is CallbackObject && CallbackCall((CallbackObject)self, member, args)) return null;
            if (ObjectsCall(self, member, args, nat, out r)) return r;
            if (Persistence.Call(self, member, args, out r)) return r;
            if (DataCall(self, member, args, nat, out r)) return r;
            if (MarkerCall(self, member, args, out r)) return r;
            if (ExportCall(self, member, args, out r)) return r;
            if (member == "GetViewportScaled" && ViewportScaled(self, args, out r)) return r;
            return Generic(self, member, args, nat, managedRet);
        }

        static bool IsInterfaceReturn(string nat, Type managedRet)
        {
            string b; int l; Engine.SplitType(nat, out b, out l);
            if (l >= 1 && b.StartsWith("CalteVik::I")) return true;
            if (b.StartsWith("CalteVik::CSmartPtr")) return true;
            return managedRet != null && (managedRet.IsInterface || (managedRet.Name.StartsWith("CI") && managedRet.IsClass) || managedRet.Name.StartsWith("WP_"));
        }
        static string ClassOfReturn(string nat, Type managedRet)
        {
            string b; int l; Engine.SplitType(nat, out b, out l);
            string bare = Engine.BareClass(b.Length > 0 && b != "void" ? b : (managedRet != null ? managedRet.Name : "Object"));
            return "C" + bare;
        }

        // ------------------------------------------------------------------ generic store
        static object Generic(EngineObject self, string member, List<Arg> args, string nat, Type managedRet)
        {
            bool voidRet = nat == "void" || managedRet == typeof(void);
            if (member.StartsWith("Set") && member.Length > 3)
            {
                string prop = member.Substring(3);
                self.Put(prop, args.Select(a => Stored(a.Value)).ToArray());
                if (prop == "Visible" || prop == "Enable" || prop == "Enabled") self.Put("Visible", args.Select(a => Stored(a.Value)).ToArray());
                if (IsInterfaceReturn(nat, managedRet)) return null;
                return voidRet ? null : (object)true;
            }
            string p = member.StartsWith("Get") ? member.Substring(3) : member.StartsWith("Is") ? member.Substring(2) : member;
            var keys = args.Where(a => !a.Out).Select(a => a.Value).ToList();
            var outs = args.Where(a => a.Out).ToList();
            int set = member.StartsWith("Is") ? p.IndexOf("Set", StringComparison.Ordinal) : -1;
            if (set > 0) return IsSet(self, p.Substring(0, set), p.Substring(set + 3), keys);
            Entry e = Lookup(self, p, keys);
            if (e == null && member.StartsWith("Is")) e = Lookup(self, member, keys);
            if (p == "ScaleRange" && keys.Count > 0)
            {
                e = ScaleRange(self, keys[0]);
                // GetScaleRange(..., bIsSetAutomatically) answers as IsScaleRangeSetAutomatically
                if (outs.Count > 3) outs[3].Value = IsSet(self, p, "Automatically", keys);
            }
            bool iface = IsInterfaceReturn(nat, managedRet);
            if (e != null)
            {
                int k = keys.Count;
                for (int i = 0; i < outs.Count && k + i < e.Values.Length; i++) outs[i].Value = e.Values[k + i];
                if (voidRet) return null;
                if (outs.Count > 0 && (nat == "bool" || managedRet == typeof(bool))) return true;
                int at = k + outs.Count;
                if (at < e.Values.Length) return Resolve(self, e.Values[at], iface);
                if (iface) return Facet(self, member, keys, nat, managedRet);
                return null;
            }
            if (iface) return Facet(self, member, keys, nat, managedRet);
            return null;
        }
        /// <summary>IsXSetY: whether the latest setter of X is SetXY; before any, the automatic form is in force.</summary>
        static bool IsSet(EngineObject self, string x, string y, IList<object> keys)
        {
            Entry last = Lookup(self, x, keys);
            return last == null ? y.EndsWith("Automatically") : last == self.Find(x + y, keys);
        }
        static object Resolve(EngineObject self, object v, bool iface)
        {
            if (iface && v is string && self.Display != null) return (object)self.Display.Find((string)v) ?? null;
            return v;
        }
        /// <summary>Setter names that carry a suffix their getter lacks (SetScaleRangeManually -> GetScaleRange).</summary>
        static readonly HashSet<string> s_SetterSuffixes = new HashSet<string> { "Manually", "Automatically", "Manual", "Value", "Values", "Ex", "Ext" };
        static Entry Lookup(EngineObject self, string p, IList<object> keys)
        {
            Entry e = self.Find(p, keys);
            // a getter reads what the latest of its matching setters stored (GetScaleRange <- SetScaleRangeManually,
            // SetScaleRangeAutomatically)
            foreach (var kv in self.Store)
                if (kv.Key.StartsWith(p, StringComparison.Ordinal) && s_SetterSuffixes.Contains(kv.Key.Substring(p.Length)))
                {
                    Entry f = self.Find(kv.Key, keys);
                    if (f != null && (e == null || f.Seq > e.Seq)) e = f;
                }
            return e;
        }
        /// <summary>Interface-typed members: without key arguments the object answers for itself (one object
        /// implements its facets); with keys, one sub-object per key.</summary>
        static object Facet(EngineObject self, string member, List<object> keys, string nat, Type managedRet)
        {
            if (keys.Count == 0) return self;
            string key = member + "(" + string.Join(",", keys.Select(Engine.Show)) + ")";
            EngineObject c;
            if (!self.Children.TryGetValue(key, out c) || c.Destroyed)
                self.Children[key] = c = new EngineObject(ClassOfReturn(nat, managedRet), self.Id + "." + key, self.Display, IntPtr.Zero) { Owner = self };
            return c;
        }
        static object Stored(object v)
        {
            if (v is IList && !(v is byte[]))
            {
                var l = new List<object>();
                foreach (object o in (IList)v) l.Add(o);
                return l;
            }
            return v;
        }

        // ------------------------------------------------------------------ objects by class and id
        static bool ObjectsCall(EngineObject self, string member, List<Arg> args, string nat, out object r)
        {
            r = null;
            Display d = self as Display ?? self.Display;
            var strs = args.Where(a => a.IsString || a.Value is string).Select(a => a.Value as string).ToList();
            switch (member)
            {
                case "GetId": r = self.Id; return true;
                case "IsValid": r = !self.Destroyed; return true;
                case "IsA": if (strs.Count < 1) return false; r = self.IsA(strs[0]); return true;
                case "GetClass": case "GetClassName": case "ClassName": r = self.ClassName; return true;
                case "CreateObject":
                    if (d == null || strs.Count < 2) return false;
                    r = d.Create(strs[0], strs[1]); return true;
                case "DestroyObject": case "Remove":
                    if (d == null || strs.Count < 1) return false;
                    r = d.Destroy(strs[0]); return true;
                case "GetObject": case "FindObject": case "GetObjectById":
                    if (d == null || strs.Count < 1) return false;
                    r = d.Find(strs[0]); return true;
                case "GetAllObjectIds":
                    if (d == null) return false;
                    foreach (var a in args) if (a.Out || a.Translator != null) { a.Out = true; a.Value = d.AllIds(); }
                    return true;
                case "GetObjectCount":
                    if (d == null) return false;
                    r = d.Objects.Count; return true;
                case "HasClassName": r = strs.Count > 0; return true;
                case "GetClassNames":
                    if (d == null) return false;
                    foreach (var a in args) if (a.Out || a.Translator != null) { a.Out = true; a.Value = d.Objects.Values.Select(o => o.ClassName).Distinct().ToList(); }
                    return true;
                case "ToFront": case "ToBack":
                    if (d == null || strs.Count < 1 || d.Find(strs[0]) == null) { r = false; return true; }
                    d.Order.Remove(strs[0]);
                    if (member == "ToFront") d.Order.Add(strs[0]); else d.Order.Insert(0, strs[0]);
                    r = true; return true;
                case "Clone":
                    return false;
                case "CloneObject":
                    {
                        // CChartDisplay::CloneObject(original, new id, options) / IBaseObject::CloneObject(new id, options)
                        EngineObject orig = self is Display ? d.Find(strs.FirstOrDefault()) : self;
                        if (d == null || orig == null || strs.Count < (self is Display ? 2 : 1)) { r = false; return true; }
                        Clone(orig, strs.Last(), args.Any(a => a.IsEnum && Engine.Num(a.Value) == 1));
                        r = true; return true;
                    }
            }
            return false;
        }
        /// <summary>A new object newId of the original's class with copies of the values stored on it, in the
        /// order they were set. BCO_DEEP also gives it its own (shallow) copies, "newId.refId", of the objects its
        /// values name, the charts it is placed in aside.</summary>
        static EngineObject Clone(EngineObject orig, string newId, bool deep)
        {
            var copies = new Dictionary<string, EngineObject>(StringComparer.Ordinal);
            var entries = orig.InSetOrder().ToList();
            foreach (object v in entries.SelectMany(kv => kv.Value.Values))
            {
                EngineObject o = v as EngineObject ?? orig.Display.Find(v as string);
                if (deep && o != null && o != orig && !IsCoordinateSystem(o) && !copies.ContainsKey(o.Id))
                    copies[o.Id] = Clone(o, newId + "." + o.Id, false);
            }
            EngineObject c = orig.Display.Create(orig.ClassName, newId);
            foreach (var kv in entries) c.Put(kv.Key, kv.Value.Values.Select(v => Copy(v, copies)).ToArray());
            return c;
        }
        static object Copy(object v, Dictionary<string, EngineObject> copies)
        {
            EngineObject to;
            if ((v is string || v is EngineObject) && copies.TryGetValue(Engine.Show(v), out to)) return v is string ? (object)to.Id : to;
            if (v is List<double>) return new List<double>((List<double>)v);
            if (v is List<object>) return new List<object>((List<object>)v);
            return v is byte[] ? ((byte[])v).Clone() : v;
        }

        // ------------------------------------------------------------------ data arrays
        /// <summary>Data of an object per axis (0 = the array itself; FacDataAxis values for facades). A curve keeps
        /// the data of its facade's axes in the data objects it shows (data index axis - 1), made as
        /// "id.Data&lt;index&gt;" when it has none.</summary>
        public static List<double> Axis(EngineObject o, int axis, bool create)
        {
            if (axis > 0 && o.Display != null && o.ClassName.Contains("Curve"))
            {
                EngineObject src = Source(o, axis - 1);
                if (src == null && create)
                    o.Put("Data", new object[] { (uint)(axis - 1), (src = o.Display.Create("CDataArrayD", o.Id + ".Data" + (axis - 1))).Id });
                return src == null ? null : Axis(src, 0, create);
            }
            object v = o.Latest("#Data" + axis, 0);
            var l = v as List<double>;
            if (l == null && create) { l = new List<double>(); o.Store["#Data" + axis] = new List<Entry> { new Entry(new object[] { l }) }; }
            return l;
        }
        static IList NumberList(object v)
        {
            if (v is byte[]) return null;
            if (v is IList) return (IList)v;
            return null;
        }
        static List<double> Doubles(IList l)
        {
            var r = new List<double>(l.Count);
            foreach (object o in l) r.Add(Engine.Num(o));
            return r;
        }
        static void Trim(EngineObject o, List<double> l)
        {
            bool ring = Engine.Num(o.Latest("RingbufferMode", 0)) != 0;
            int cap = (int)Engine.Num(o.Latest("RingbufferCapacity", 0));
            if (ring && cap > 0) while (l.Count > cap) l.RemoveAt(0);
        }
        static int AxisOf(EngineObject o, Arg a)
        {
            // FacDataAxis: FDA_X = 1, FDA_Y = 2, FDA_Z = 3
            return a == null ? 0 : (int)Engine.Num(a.Value);
        }
        static int[] TupleAxes(object v)
        {
            // FacTupleDataAxes: FTDA_XX2 = 0, FTDA_XY = 1, FTDA_YY2 = 2, FTDA_BARVALUES = 3, FTDA_WIDTH_HEIGHT = 4
            switch ((int)Engine.Num(v))
            {
                case 0: return new[] { 1, 4 };
                case 2: return new[] { 2, 5 };
                default: return new[] { 1, 2 };
            }
        }
        static bool DataCall(EngineObject self, string member, List<Arg> args, string nat, out object r)
        {
            r = null;
            bool setter = member.StartsWith("Set") || member.StartsWith("Append") || member.StartsWith("Overwrite");
            var ins = args.Where(a => setter || !a.Out).ToList();
            int listAt = ins.FindIndex(a => NumberList(a.Value) != null);
            if ((member.StartsWith("SetValues") || member.StartsWith("SetData") || member.StartsWith("OverwriteData") || member.StartsWith("SetGenericArray"))
                && listAt >= 0 && !(self is GuiData))
            {
                // SetValues(values[, start]) / SetValuesAndAdjustCount(values, start) / SetData(axis, values, ...)
                var values = Doubles(NumberList(ins[listAt].Value));
                int axis = 0;
                var before = ins.Take(listAt).Where(a => a.IsEnum).ToList();
                if (before.Count > 0) axis = AxisOf(self, before[0]);
                var after = ins.Skip(listAt + 1).Where(a => a.Value != null && !(a.Value is string)).ToList();
                int start = after.Count > 0 ? (int)Engine.Num(after[0].Value) : 0;
                var l = Axis(self, axis, true);
                if (start <= 0 && (member.Contains("AdjustCount") || member == "SetValues" || member.StartsWith("SetData")))
                    l.Clear();
                while (l.Count < start) l.Add(0);
                for (int i = 0; i < values.Count; i++)
                {
                    if (start + i < l.Count) l[start + i] = values[i]; else l.Add(values[i]);
                }
                if (member.Contains("AdjustCount")) { while (l.Count > start + values.Count) l.RemoveAt(l.Count - 1); }
                Trim(self, l);
                self.Put("Count", new object[] { (uint)l.Count });
                r = nat == "bool" ? (object)true : null;
                return true;
            }
            if ((member.StartsWith("AppendValues") || member.StartsWith("AppendData")) && listAt >= 0 && !(self is GuiData))
            {
                // AppendValues(values[, count]) / AppendData(axis, values[, srcOffset, count]): the values go after the
                // ones there are (a count of 0 takes them all)
                var values = Doubles(NumberList(ins[listAt].Value));
                var nums = ins.Skip(listAt + 1).Where(a => a.Value != null && !(a.Value is string) && !a.IsEnum).Select(a => (int)Engine.Num(a.Value)).ToList();
                int from = nums.Count >= 2 ? Math.Max(0, nums[0]) : 0, take = nums.Count >= 1 ? nums[nums.Count - 1] : 0;
                values = values.Skip(from).Take(take > 0 ? take : values.Count).ToList();
                var before = ins.Take(listAt).Where(a => a.IsEnum).ToList();
                var l = Axis(self, before.Count > 0 ? AxisOf(self, before[0]) : 0, true);
                l.AddRange(values);
                Trim(self, l);
                self.Put("Count", new object[] { (uint)l.Count });
                r = nat == "bool" ? (object)true : null;
                return true;
            }
            switch (member)
            {
                case "SetCount":
                    {
                        if (ins.Count == 0 || ins.Count > 1) return false;
                        var l = Axis(self, 0, true);
                        int n = (int)Engine.Num(ins[0].Value);
                        while (l.Count < n) l.Add(0);
                        while (l.Count > n) l.RemoveAt(l.Count - 1);
                        self.Put("Count", new object[] { (uint)n });
                        return true;
                    }
                case "GetCount":
                    {
                        if (args.Count != 0) return false;
                        var l = Axis(self, 0, false);
                        if (l == null)
                        {
                            var any = self.Store.Keys.Where(k => k.StartsWith("#Data")).Select(k => Axis(self, int.Parse(k.Substring(5)), false)).FirstOrDefault();
                            l = any;
                        }
                        r = l == null ? Engine.Num(self.Latest("Count", 0)) : l.Count;
                        return true;
                    }
                case "AppendValue":
                    {
                        if (ins.Count == 1) { var l = Axis(self, 0, true); l.Add(Engine.Num(ins[0].Value)); Trim(self, l); }
                        else if (ins.Count >= 2) { var l = Axis(self, AxisOf(self, ins[0]), true); l.Add(Engine.Num(ins[1].Value)); Trim(self, l); }
                        else return false;
                        r = nat == "bool" ? (object)true : null;
                        return true;
                    }
                case "AppendTriple":
                case "SetTriple":
                    {
                        // (FacTripleDataAxes, [index,] x, y, z): the x, y and z axes
                        bool set = member == "SetTriple";
                        if (ins.Count < (set ? 5 : 4)) return false;
                        int o = ins.Count - 3;
                        int idx = set ? (int)Engine.Num(ins[o - 1].Value) : -1;
                        for (int k = 0; k < 3; k++)
                        {
                            var l = Axis(self, k + 1, true);
                            if (set) SetAt(l, idx, Engine.Num(ins[o + k].Value)); else { l.Add(Engine.Num(ins[o + k].Value)); Trim(self, l); }
                        }
                        r = nat == "bool" ? (object)true : null;
                        return true;
                    }
                case "AppendTuple":
                    {
                        if (ins.Count < 2) return false;
                        int[] ax = ins.Count >= 3 ? TupleAxes(ins[0].Value) : new[] { 1, 2 };
                        int o = ins.Count >= 3 ? 1 : 0;
                        var lx = Axis(self, ax[0], true); var ly = Axis(self, ax[1], true);
                        lx.Add(Engine.Num(ins[o].Value)); ly.Add(Engine.Num(ins[o + 1].Value));
                        Trim(self, lx); Trim(self, ly);
                        r = nat == "bool" ? (object)true : null;
                        return true;
                    }
                case "SetTuple":
                    {
                        if (ins.Count < 3) return false;
                        int[] ax = ins.Count >= 4 ? TupleAxes(ins[0].Value) : new[] { 1, 2 };
                        int o = ins.Count >= 4 ? 1 : 0;
                        int idx = (int)Engine.Num(ins[o].Value);
                        SetAt(Axis(self, ax[0], true), idx, Engine.Num(ins[o + 1].Value));
                        SetAt(Axis(self, ax[1], true), idx, Engine.Num(ins[o + 2].Value));
                        self.Put("TupleIndex", new object[] { idx });
                        self.Put("Tuple", ins.Select(a => a.Value).ToArray());
                        r = nat == "bool" ? (object)true : null;
                        return true;
                    }
                case "GetTuple":
                    {
                        var outs = args.Where(a => a.Out).ToList();
                        if (ins.Count < 1 || outs.Count < 2) return false;
                        int[] ax = ins.Count >= 2 ? TupleAxes(ins[0].Value) : new[] { 1, 2 };
                        int idx = (int)Engine.Num(ins[ins.Count - 1].Value);
                        var lx = Axis(self, ax[0], false); var ly = Axis(self, ax[1], false);
                        bool ok = lx != null && ly != null && idx < lx.Count && idx < ly.Count;
                        if (ok) { outs[0].Value = lx[idx]; outs[1].Value = ly[idx]; }
                        r = ok;
                        return true;
                    }
                case "SetValue":
                    {
                        if (ins.Count == 2) { SetAt(Axis(self, 0, true), (int)Engine.Num(ins[0].Value), Engine.Num(ins[1].Value)); }
                        else if (ins.Count == 3 && ins[0].IsEnum) { SetAt(Axis(self, AxisOf(self, ins[0]), true), (int)Engine.Num(ins[1].Value), Engine.Num(ins[2].Value)); }
                        else return false;
                        r = nat == "bool" ? (object)true : null;
                        return true;
                    }
                case "GetValue":
                    {
                        var outs = args.Where(a => a.Out).ToList();
                        List<double> l; int idx;
                        if (ins.Count == 1 && !ins[0].IsEnum) { l = Axis(self, 0, false); idx = (int)Engine.Num(ins[0].Value); }
                        else if (ins.Count == 2 && ins[0].IsEnum) { l = Axis(self, AxisOf(self, ins[0]), false); idx = (int)Engine.Num(ins[1].Value); }
                        else return false;
                        double v = l != null && idx >= 0 && idx < l.Count ? l[idx] : 0;
                        if (outs.Count > 0) { outs[0].Value = v; r = l != null && idx < l.Count; } else r = v;
                        return true;
                    }
                case "GetValues": case "GetData":
                    {
                        if (self is GuiData) return false;
                        var target = args.FirstOrDefault(a => a.Out && (a.Translator != null || a.Value is IList));
                        if (target == null) return false;
                        int axis = ins.Count > 0 && ins[0].IsEnum ? AxisOf(self, ins[0]) : 0;
                        var l = Axis(self, axis, false) ?? new List<double>();
                        target.Value = l.ToList();
                        r = nat == "bool" ? (object)true : null;
                        return true;
                    }
            }
            return false;
        }
        static void SetAt(List<double> l, int idx, double v)
        {
            if (idx < 0) return;
            while (l.Count <= idx) l.Add(0);
            l[idx] = v;
        }

        // ------------------------------------------------------------------ x/y of a trace
        /// <summary>X value i of a data source: an equidistant object (start + i*delta) or an array.</summary>
        static double? XAt(EngineObject src, int i)
        {
            if (src == null) return null;
            if (src.Has("Start") || src.Has("Delta"))
                return Engine.Num(src.Latest("Start", 0)) + i * Engine.Num(src.Latest("Delta", 0));
            var l = Axis(src, 0, false) ?? Axis(src, 1, false);
            return l != null && i < l.Count ? (double?)l[i] : null;
        }
        static EngineObject Source(EngineObject curve, int which)
        {
            if (curve.Display == null) return null;
            Entry e = curve.Find("Data", new object[] { which });
            if (e == null || e.Values.Length < 2) return null;
            object v = e.Values[1];
            return v as EngineObject ?? curve.Display.Find(v as string);
        }
        /// <summary>The y value of a trace at x, by linear interpolation over its data.</summary>
        public static double? TraceYAt(EngineObject trace, double x)
        {
            if (trace == null) return null;
            EngineObject xs = Source(trace, 0), ys = Source(trace, 1);
            List<double> yl = ys != null ? (Axis(ys, 0, false) ?? Axis(ys, 2, false)) : Axis(trace, 2, false);
            if (yl == null || yl.Count == 0) return null;
            Func<int, double?> xf;
            if (xs != null) xf = i => XAt(xs, i);
            else
            {
                var xl = Axis(trace, 1, false);
                if (xl == null) return null;
                xf = i => i < xl.Count ? (double?)xl[i] : null;
            }
            double? px = null, py = null;
            for (int i = 0; i < yl.Count; i++)
            {
                double? cx = xf(i);
                if (cx == null) break;
                if (cx.Value == x) return yl[i];
                if (px != null && ((px.Value < x && x < cx.Value) || (cx.Value < x && x < px.Value)))
                    return py.Value + (yl[i] - py.Value) * (x - px.Value) / (cx.Value - px.Value);
                px = cx; py = yl[i];
            }
            return null;
        }
        /// <summary>The scale range of a chart in an orientation: the one set manually, or the automatic one when
        /// none was set or SetScaleRangeAutomatically came last.</summary>
        static Entry ScaleRange(EngineObject chart, object orientation)
        {
            Entry e = Lookup(chart, "ScaleRange", new object[] { orientation });
            return e == null || e == chart.Find("ScaleRangeAutomatically", new object[] { orientation }) ? AutoRange(chart, orientation) : e;
        }
        /// <summary>The automatic scale range of a chart: the extent of the data of its curves in the orientation
        /// (1 horizontal = x, 2 vertical = y), as (orientation, min, max). A single value v gives v - 0.5 .. v + 0.5;
        /// no data gives null.</summary>
        static Entry AutoRange(EngineObject chart, object orientation)
        {
            double min = double.MaxValue, max = double.MinValue;
            bool x = Engine.Num(orientation) == 1;
            if (chart.Display == null || !(x || Engine.Num(orientation) == 2)) return null;
            foreach (EngineObject c in chart.Display.Objects.Values)
            {
                if (c.Destroyed || !Engine.SameValue(c.Latest("ChartId", 0), chart.Id)) continue;
                EngineObject xs = Source(c, 0), ys = Source(c, 1);
                List<double> yl = ys != null ? (Axis(ys, 0, false) ?? Axis(ys, 2, false)) : null;
                for (int i = 0; yl != null && i < yl.Count; i++)
                {
                    double? v = x ? XAt(xs, i) : yl[i];
                    if (v == null || double.IsNaN(v.Value)) continue;
                    min = Math.Min(min, v.Value); max = Math.Max(max, v.Value);
                }
            }
            if (max < min) return null;
            if (max == min) { min -= 0.5; max += 0.5; }
            return new Entry(new object[] { orientation, min, max });
        }
        static EngineObject Trace(EngineObject marker)
        {
            object v = marker.Latest("ReferencedTrace", 0);
            if (v == null) return null;
            return v as EngineObject ?? (marker.Display != null ? marker.Display.Find(v as string) : null);
        }
        /// <summary>A marker's position: its tuple; a marker following a referenced trace has that trace's y.</summary>
        public static bool Position(EngineObject m, out double x, out double y, out double z)
        {
            x = y = z = 0;
            int idx = (int)Engine.Num(m.Latest("TupleIndex", 0));
            var lx = Axis(m, 1, false); var ly = Axis(m, 2, false); var lz = Axis(m, 3, false);
            bool has = lx != null && idx < lx.Count;
            if (has) x = lx[idx];
            if (ly != null && idx < ly.Count) y = ly[idx];
            if (lz != null && idx < lz.Count) z = lz[idx];
            object follow = m.Latest("FollowYData", 0);
            EngineObject t = Trace(m);
            if (has && t != null && (follow == null || Engine.Num(follow) != 0))
            {
                double? ty = TraceYAt(t, x);
                if (ty != null) y = ty.Value;
            }
            return has;
        }
        static bool MarkerCall(EngineObject self, string member, List<Arg> args, out object r)
        {
            r = null;
            if (member == "GetPhysicalHotSpotPosition3D" || member == "GetHotSpotPosition3D" || member == "GetPosition")
            {
                var outs = args.Where(a => a.Out).ToList();
                if (outs.Count < 2) return false;
                double x, y, z;
                bool ok = Position(self, out x, out y, out z);
                if (!ok) return false;
                outs[0].Value = x; outs[1].Value = y;
                if (outs.Count > 2) outs[2].Value = z;
                r = true;
                return true;
            }
            if (member == "GetPosX" || member == "GetPosY" || member == "GetPosZ")
            {
                double x, y, z;
                if (!Position(self, out x, out y, out z)) return false;
                r = member == "GetPosX" ? x : member == "GetPosY" ? y : z;
                return true;
            }
            if (member == "SetPosX" || member == "SetPosY" || member == "SetPosZ")
            {
                if (args.Count < 1) return false;
                int idx = (int)Engine.Num(self.Latest("TupleIndex", 0));
                SetAt(Axis(self, member == "SetPosX" ? 1 : member == "SetPosY" ? 2 : 3, true), idx, Engine.Num(args[args.Count - 1].Value));
                r = true;
                return true;
            }
            return false;
        }

        // ------------------------------------------------------------------ export: a blank image of the asked size
        static bool ExportCall(EngineObject self, string member, List<Arg> args, out object r)
        {
            r = null;
            if (!(member.StartsWith("Export") || member.StartsWith("SaveImage") || member == "SaveToFile")) return false;
            string file = args.Select(a => a.Value as string).FirstOrDefault(s => s != null && s.Contains("."));
            if (file == null) return false;
            var nums = args.Where(a => !a.IsString && !a.IsEnum && a.Value != null && !(a.Value is string) && !(a.Value is EngineObject) && !(a.Value is byte[]))
                           .Select(a => (int)Engine.Num(a.Value)).Where(n => n > 0).ToList();
            Display d = self as Display ?? self.Display;
            int w = nums.Count >= 2 ? nums[0] : (d != null && d.Width > 0 ? d.Width : 0);
            int h = nums.Count >= 2 ? nums[1] : (d != null && d.Height > 0 ? d.Height : 0);
            if (w <= 0 || h <= 0) { r = false; return true; }
            using (var bmp = Render.Blank(d, w, h)) r = Render.Write(() => bmp.Save(file, Render.FormatFor(file)));
            return true;
        }

        /// <summary>GetViewportScaled(ref min, ref max, ...) of a coordinate system: the corners (x, y) of its
        /// viewport, which is its scale range (horizontal x, vertical y) as the GUI data view answers it.</summary>
        static bool ViewportScaled(EngineObject self, List<Arg> args, out object r)
        {
            r = null;
            var corners = args.Where(a => a.Out && a.Value is byte[] && ((byte[])a.Value).Length >= 16).ToList();
            if (corners.Count < 2) return false;
            Entry x = ScaleRange(self, 1);
            Entry y = ScaleRange(self, 2);
            if (x == null || x.Values.Length < 3) { r = false; return true; }
            for (int i = 0; i < 2; i++)
            {
                var b = (byte[])((byte[])corners[i].Value).Clone();
                BitConverter.GetBytes(Engine.Num(x.Values[1 + i])).CopyTo(b, 0);
                if (y != null && y.Values.Length >= 3) BitConverter.GetBytes(Engine.Num(y.Values[1 + i])).CopyTo(b, 8);
                corners[i].Value = b;
            }
            r = true;
            return true;
        }

        // ------------------------------------------------------------------ GUI data
        public static GuiData GuiDataOf(EngineObject target)
        {
            if (target.GuiData == null || target.GuiData.Destroyed) target.GuiData = new GuiData(target);
            return target.GuiData;
        }
        static bool IsCoordinateSystem(EngineObject o)
        {
            string c = o.ClassName;
            return c.Contains("Chart") || c.Contains("CoordinateSystem") || c.Contains("Diagram");
        }
        /// <summary>Current values of the GUI-data sub items of the target, as GetData answers them.</summary>
        static object Item(GuiData g, int sub, int index)
        {
            EngineObject t = g.Target;
            if (IsCoordinateSystem(t))
            {
                if (sub <= 2)
                {
                    // viewport X/Y/Z = scale range of the horizontal / vertical / third orientation
                    Entry e = ScaleRange(t, sub + 1);
                    if (e == null || e.Values.Length < 3) return null;
                    return new List<double> { Engine.Num(e.Values[1]), Engine.Num(e.Values[2]) };
                }
                if (sub == 3) return Engine.Num(t.Latest("Zoomstate", 0)) != 0;
                return t.Latest("#Gui" + sub, 0);
            }
            double x, y, z;
            switch (sub)
            {
                case 0: return (int)Engine.Num(t.Latest("TupleIndex", 0));
                case 1: case 2: case 3:
                    if (!Position(t, out x, out y, out z)) return null;
                    return sub == 1 ? x : sub == 2 ? y : z;
                case 7:
                    {
                        object v = t.Latest("Visible", 0) ?? t.Latest("Enable", 0);
                        return v == null ? (object)true : Engine.Num(v) != 0;
                    }
                case 10:
                    {
                        object v = t.Latest("ReferencedTrace", 0);
                        return v is EngineObject ? ((EngineObject)v).Id : v as string;
                    }
            }
            return t.Latest("#Gui" + sub, 0);
        }
        static void SetItem(GuiData g, int sub, object v, int index)
        {
            EngineObject t = g.Target;
            if (IsCoordinateSystem(t))
            {
                if (sub <= 2)
                {
                    var l = NumberList(v);
                    if (l == null || l.Count < 2) return;
                    t.Put("ScaleRangeManually", new object[] { sub + 1, Engine.Num(l[0]), Engine.Num(l[1]) });
                    return;
                }
                if (sub == 3) { t.Put("Zoomstate", new object[] { Engine.Num(v) != 0 }); return; }
                t.Put("#Gui" + sub, new object[] { v });
                return;
            }
            switch (sub)
            {
                case 0: t.Put("TupleIndex", new object[] { (int)Engine.Num(v) }); return;
                case 1: case 2: case 3: case 4: case 5: case 6:
                    {
                        int axis = sub <= 3 ? sub : sub - 3;
                        int idx = (int)Engine.Num(t.Latest("TupleIndex", 0));
                        SetAt(Axis(t, axis, true), idx, Engine.Num(v));
                        return;
                    }
                case 7: case 8: t.Put("Visible", new object[] { Engine.Num(v) != 0 }); return;
                case 10: t.Put("ReferencedTrace", new object[] { v }); return;
            }
            t.Put("#Gui" + sub, new object[] { v });
        }
        static bool GuiDataCall(GuiData g, string member, List<Arg> args, out object r)
        {
            r = null;
            int sub = args.Count > 0 && !(args[0].Value is EngineObject) ? (int)Engine.Num(args[0].Value) : 0;
            switch (member)
            {
                case "SetData":
                    if (args.Count < 2) return false;
                    SetItem(g, sub, args[1].Value, args.Count > 2 ? (int)Engine.Num(args[2].Value) : 0);
                    args[1].Out = false;
                    r = true; return true;
                case "SetDataArray":
                    if (args.Count < 2) return false;
                    SetItem(g, sub, args[1].Value, 0);
                    args[1].Out = false;
                    r = true; return true;
                case "GetData":
                    {
                        if (args.Count < 2) return false;
                        object v = Item(g, sub, args.Count > 2 ? (int)Engine.Num(args[2].Value) : 0);
                        if (v is IList && !(v is string)) v = ((IList)v).Count > 0 ? ((IList)v)[0] : null;
                        if (v == null) { r = false; return true; }
                        args[1].Out = true; args[1].Value = v;
                        r = true; return true;
                    }
                case "GetDataArray":
                    {
                        if (args.Count < 2) return false;
                        object v = Item(g, sub, 0);
                        if (v == null) { r = false; return true; }
                        args[1].Out = true;
                        args[1].Value = v is IList ? v : new List<object> { v };
                        r = true; return true;
                    }
                case "GetBoolValue": { object v = Item(g, sub, 0); r = v != null && Engine.Num(v) != 0; return true; }
                case "GetIntValue": { object v = Item(g, sub, 0); r = v is IList ? 0 : (int)Engine.Num(v); return true; }
                case "GetDoubleValue": { object v = Item(g, sub, 0); r = v is IList ? 0.0 : Engine.Num(v); return true; }
                case "Connect":
                case "Disconnect":
                    {
                        Arg cb = args.FirstOrDefault(a => a.Value is EngineObject || a.Slot != IntPtr.Zero);
                        if (cb == null) { r = false; return true; }
                        IntPtr addr = cb.Value is EngineObject ? ((EngineObject)cb.Value).Block : cb.Slot;
                        int cookie = (int)Engine.Num(args.Last().Value);
                        cb.Out = false;
                        if (member == "Connect")
                        {
                            g.Callbacks.Add(new KeyValuePair<IntPtr, int>(addr, cookie));
                            Snap(g);
                            lock (s_Watched) if (!s_Watched.Contains(g)) s_Watched.Add(g);
                        }
                        else
                        {
                            g.Callbacks.RemoveAll(kv => kv.Key == addr && kv.Value == cookie);
                            if (g.Callbacks.Count == 0) lock (s_Watched) s_Watched.Remove(g);
                        }
                        r = true; return true;
                    }
                case "GetObjectId":
                    if (args.Count < 1) return false;
                    args[0].Out = true; args[0].Value = g.Target.Id;
                    r = true; return true;
                case "SetDataLimits":
                    g.Put("DataLimits", args.Select(a => a.Value).ToArray());
                    r = true; return true;
                case "GetDataLimits":
                    {
                        Entry e = g.Find("DataLimits", new object[] { sub });
                        if (e == null) { r = false; return true; }
                        var outs = args.Where(a => a.Out).ToList();
                        for (int i = 0; i < outs.Count && i + 1 < e.Values.Length; i++) outs[i].Value = e.Values[i + 1];
                        r = true; return true;
                    }
            }
            return false;
        }
        static Dictionary<int, string> Current(GuiData g)
        {
            var d = new Dictionary<int, string>();
            int[] subs = IsCoordinateSystem(g.Target) ? new[] { 0, 1, 2, 3 } : new[] { 0, 1, 2, 3, 7, 10 };
            foreach (int s in subs) d[s] = Engine.Show(Item(g, s, 0));
            return d;
        }
        static void Snap(GuiData g) { g.Snapshot = Current(g); }
        static readonly List<GuiData> s_Watched = new List<GuiData>();
        /// <summary>After a change: every connected GUI-data view whose values differ from what its callbacks
        /// last heard tells them (GuiDataChanged per changed sub item).</summary>
        public static void NotifyWatchers()
        {
            GuiData[] all;
            lock (s_Watched)
            {
                s_Watched.RemoveAll(x => x.Destroyed || x.Target.Destroyed || x.Callbacks.Count == 0);
                all = s_Watched.ToArray();
            }
            foreach (GuiData g in all)
            {
                var now = Current(g);
                var changed = now.Where(kv => { string old; return !g.Snapshot.TryGetValue(kv.Key, out old) || old != kv.Value; }).Select(kv => kv.Key).ToList();
                g.Snapshot = now;
                foreach (int s in changed)
                    foreach (var cb in g.Callbacks.ToArray()) Engine.FireChanged(g, cb.Key, s, cb.Value);
            }
        }
        static bool CallbackCall(CallbackObject c, string member, List<Arg> args)
        {
            IntPtr gd = args.Count > 0 && args[0].Value is EngineObject ? ((EngineObject)args[0].Value).Block : IntPtr.Zero;
            if (member == "GuiDataChanged" && args.Count >= 3) { if (c.Changed != null) c.Changed(gd, (int)Engine.Num(args[1].Value), (int)Engine.Num(args[2].Value)); return true; }
            if (member == "GuiDataTerminated" && args.Count >= 2) { if (c.Terminated != null) c.Terminated(gd, (int)Engine.Num(args[1].Value)); return true; }
            return false;
        }
    }
}
