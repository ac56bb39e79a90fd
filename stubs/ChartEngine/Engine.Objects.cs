// Stand-in for the native chart engine "ChartDisplayWfc.Net": its object model. Per chart display, objects
// by class and id; each object has a native block (the address a CI* wrapper holds as Reference) and a
// store of the values its setters received. Getters answer from that store; a few members are computed
// from the data the caller handed in (see Engine.Behaviour.cs). It draws and hit-tests nothing.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;

namespace ChartEngine
{
    /// <summary>One stored setter call: its decoded argument values in order.</summary>
    internal sealed class Entry
    {
        private static long s_NextSeq;
        public object[] Values;
        /// <summary>Order of the setter calls across properties: the latest has the highest.</summary>
        public readonly long Seq = System.Threading.Interlocked.Increment(ref s_NextSeq);
        public Entry(object[] v) { Values = v; }
    }

    internal class EngineObject
    {
        /// <summary>Marker written at the start of every object block, followed by the object's serial, so
        /// that a byte copy of a block (CopyObject) still names the same object.</summary>
        public const long Magic = 0x4A424F454E47434CL;
        private static long s_NextSerial = 1;

        public readonly long Serial;
        public IntPtr Block;
        public string ClassName;
        public string Id;
        public Display Display;
        public EngineObject Owner;
        public bool Destroyed;
        /// <summary>Stored setter calls per property name (the member name without Set/Get/Is).</summary>
        public readonly Dictionary<string, List<Entry>> Store = new Dictionary<string, List<Entry>>(StringComparer.Ordinal);
        /// <summary>Sub-objects returned by interface-typed members that take key arguments.</summary>
        public readonly Dictionary<string, EngineObject> Children = new Dictionary<string, EngineObject>(StringComparer.Ordinal);
        private IntPtr m_SmartPtr;
        public GuiData GuiData;

        public EngineObject(string className, string id, Display display, IntPtr block)
        {
            Serial = System.Threading.Interlocked.Increment(ref s_NextSerial);
            ClassName = className ?? "";
            Id = id ?? "";
            Display = display;
            Block = block != IntPtr.Zero ? block : Heap.New(64);
            Stamp(Block);
            Engine.Register(this);
        }
        public void Stamp(IntPtr block)
        {
            long n = Heap.SizeOf(block);
            if (n >= 0 && n < 16) return;
            Marshal.WriteInt64(block, 0, Magic);
            Marshal.WriteInt64(block, 8, Serial);
        }
        /// <summary>A smart-pointer block (CSmartPtr&lt;C,I&gt;) pointing at this object; one per object.</summary>
        public IntPtr SmartPtr
        {
            get
            {
                if (m_SmartPtr == IntPtr.Zero || !Heap.IsLive(m_SmartPtr))
                {
                    m_SmartPtr = Heap.New(16);
                    Marshal.WriteIntPtr(m_SmartPtr, 0, Block);
                }
                return m_SmartPtr;
            }
        }

        public void Put(string property, object[] values)
        {
            List<Entry> l;
            if (!Store.TryGetValue(property, out l)) Store[property] = l = new List<Entry>();
            // The latest call for the same leading key replaces the former one; keys are all values but
            // the last one(s) the getter reads back, so matching keeps every distinct key.
            l.Add(new Entry(values));
            if (l.Count > 256) l.RemoveAt(0);
        }
        /// <summary>Latest stored entry of the property whose leading values equal keys.</summary>
        public Entry Find(string property, IList<object> keys)
        {
            List<Entry> l;
            if (!Store.TryGetValue(property, out l)) return null;
            for (int i = l.Count - 1; i >= 0; i--)
            {
                Entry e = l[i];
                if (e.Values.Length < keys.Count) continue;
                bool ok = true;
                for (int k = 0; k < keys.Count && ok; k++) ok = Engine.SameValue(e.Values[k], keys[k]);
                if (ok) return e;
            }
            return null;
        }
        /// <summary>All stored setter calls, with their property names, in the order they were made.</summary>
        public IEnumerable<KeyValuePair<string, Entry>> InSetOrder()
        {
            return Store.SelectMany(kv => kv.Value.Select(e => new KeyValuePair<string, Entry>(kv.Key, e))).OrderBy(kv => kv.Value.Seq);
        }
        public object Latest(string property, int index)
        {
            Entry e = Find(property, new object[0]);
            return e != null && index < e.Values.Length ? e.Values[index] : null;
        }
        public bool Has(string property) { return Store.ContainsKey(property); }

        public bool IsA(string name)
        {
            if (string.IsNullOrEmpty(name)) return false;
            string n = Engine.BareClass(name);
            string c = Engine.BareClass(ClassName);
            return c == n || c.Contains(n) || n.Contains(c);
        }
        public override string ToString() { return ClassName + ":" + Id; }
    }

    /// <summary>A chart display: owns the objects created on it, by id.</summary>
    internal sealed class Display : EngineObject
    {
        public readonly Dictionary<string, EngineObject> Objects = new Dictionary<string, EngineObject>(StringComparer.Ordinal);
        public readonly List<string> Order = new List<string>();
        public readonly Dictionary<string, EngineObject> Parts = new Dictionary<string, EngineObject>(StringComparer.Ordinal);
        public int Width = 0, Height = 0;
        public int Resolution = 96;

        public Display(IntPtr block) : base("CChartDisplay", "", null, block) { Display = this; }

        public EngineObject Part(string name)
        {
            EngineObject o;
            if (!Parts.TryGetValue(name, out o) || o.Destroyed) Parts[name] = o = new EngineObject(name, "", this, IntPtr.Zero) { Owner = this };
            return o;
        }
        public EngineObject Create(string className, string id)
        {
            // An id names one object: creating with an id in use takes the existing object (facade and
            // data views of one object, e.g. a marker and its data, are created under the same id).
            EngineObject o = Find(id);
            if (o != null) return o;
            o = new EngineObject(className, id, this, IntPtr.Zero);
            Objects[id ?? ""] = o;
            Order.Add(id ?? "");
            return o;
        }
        public EngineObject Find(string id)
        {
            EngineObject o;
            return id != null && Objects.TryGetValue(id, out o) && !o.Destroyed ? o : null;
        }
        public bool Destroy(string id)
        {
            EngineObject o = Find(id);
            if (o == null) return false;
            Objects.Remove(id);
            Order.Remove(id);
            Engine.Kill(o);
            return true;
        }
        public List<string> AllIds() { return new List<string>(Order); }
    }

    /// <summary>Managed callbacks created through NativeMethods.GuiDataCallbackNew.</summary>
    internal sealed class CallbackObject : EngineObject
    {
        public Action<IntPtr, int, int> Changed;
        public Action<IntPtr, int> Terminated;
        public CallbackObject() : base("CFacGuiDataCallback", "", null, IntPtr.Zero) { }
    }

    /// <summary>The GUI-data view of one display object or coordinate system, with its connected callbacks
    /// and the last values they were told about.</summary>
    internal sealed class GuiData : EngineObject
    {
        public readonly EngineObject Target;
        public readonly List<KeyValuePair<IntPtr, int>> Callbacks = new List<KeyValuePair<IntPtr, int>>();
        public Dictionary<int, string> Snapshot = new Dictionary<int, string>();
        public GuiData(EngineObject target) : base("CFacGuiData", target.Id, target.Display, IntPtr.Zero) { Target = target; Owner = target; }
    }
}
