// Stand-in for the native chart engine "ChartDisplayWfc.Net": XML persistence of a chart display
// (CChartDisplay::SaveToXml / SaveToXmlFiltered / AddFromXml / AddFromXmlWithReplaceList / CreateFromXml).
// The document lists the display's objects by class and id with the values their setters stored, and the
// sub-objects that key-taking members handed out (GetSPAxisLabel(orientation), ...):
//   <ChartDisplay>
//     <Object Class="CFacChartCartesian" Id="Chart1">
//       <Set Name="ChartTitle"><Value Type="String">Level</Value></Set>
//       <Child Key="GetSPAxisLabel(1)" Class="CAxisLabel"><Set .../></Child>
//     </Object>
//   </ChartDisplay>
// Loading creates the listed objects (an id in use keeps its object) and gives every listed property
// the stored calls the document names. Only what callers set is written; nothing is made up.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Xml;

namespace ChartEngine
{
    internal static class Persistence
    {
        public static bool Call(EngineObject self, string member, List<Arg> args, out object r)
        {
            r = null;
            Display d = self as Display;
            if (d == null) return false;
            switch (member)
            {
                case "SaveToXml":
                case "SaveToXmlFiltered":
                    {
                        Arg target = args.FirstOrDefault(a => a.Out && a.Translator != null && a.Base.StartsWith("std::basic_string"));
                        if (target == null) return false;
                        List<string> only = null;
                        Arg filter = args.FirstOrDefault(a => a != target && a.Value is IList);
                        if (member == "SaveToXmlFiltered" && filter != null)
                            only = ((IList)filter.Value).Cast<object>().Select(o => Convert.ToString(o, CultureInfo.InvariantCulture)).ToList();
                        target.Value = Save(d, only);
                        return true;
                    }
                case "CreateFromXml":
                case "AddFromXml":
                case "AddFromXmlWithReplaceList":
                    {
                        string xml = args.Select(a => a.Value as string).FirstOrDefault(s => s != null);
                        Dictionary<string, string> replace = null;
                        Arg map = args.FirstOrDefault(a => a.Value is IList && !(a.Value is string));
                        if (map != null)
                        {
                            replace = new Dictionary<string, string>(StringComparer.Ordinal);
                            foreach (object o in (IList)map.Value)
                                if (o is KeyValuePair<string, string>) replace[((KeyValuePair<string, string>)o).Key] = ((KeyValuePair<string, string>)o).Value;
                        }
                        r = Load(d, xml, member == "CreateFromXml", replace);
                        return true;
                    }
            }
            return false;
        }

        // ------------------------------------------------------------------ save
        public static string Save(Display d, ICollection<string> only)
        {
            var sb = new StringBuilder();
            var settings = new XmlWriterSettings { OmitXmlDeclaration = true, Indent = true };
            using (XmlWriter w = XmlWriter.Create(sb, settings))
            {
                w.WriteStartElement("ChartDisplay");
                foreach (string id in d.AllIds())
                {
                    EngineObject o = d.Find(id);
                    if (o == null || (only != null && !only.Contains(id))) continue;
                    w.WriteStartElement("Object");
                    w.WriteAttributeString("Class", o.ClassName);
                    w.WriteAttributeString("Id", o.Id);
                    WriteContent(w, o);
                    w.WriteEndElement();
                }
                w.WriteEndElement();
            }
            return sb.ToString();
        }
        static void WriteContent(XmlWriter w, EngineObject o)
        {
            // in the order the values were set, so that loading keeps which setter came last
            foreach (var kv in o.InSetOrder())
            {
                if (!kv.Value.Values.All(CanWrite)) continue;
                w.WriteStartElement("Set");
                w.WriteAttributeString("Name", kv.Key);
                foreach (object v in kv.Value.Values) WriteValue(w, v);
                w.WriteEndElement();
            }
            foreach (var kv in o.Children)
            {
                if (kv.Value.Destroyed) continue;
                w.WriteStartElement("Child");
                w.WriteAttributeString("Key", kv.Key);
                w.WriteAttributeString("Class", kv.Value.ClassName);
                WriteContent(w, kv.Value);
                w.WriteEndElement();
            }
        }
        static bool CanWrite(object v)
        {
            if (v == null || v is string || v is EngineObject || v is byte[]) return true;
            if (v is KeyValuePair<string, uint> || v is KeyValuePair<string, string>) return true;
            if (v is IList) return ((IList)v).Cast<object>().All(CanWrite);
            return v is IConvertible && Type.GetTypeCode(v.GetType()) != TypeCode.Object;
        }
        static void WriteValue(XmlWriter w, object v)
        {
            w.WriteStartElement("Value");
            if (v == null) w.WriteAttributeString("Type", "Null");
            else if (v is string) { w.WriteAttributeString("Type", "String"); w.WriteString((string)v); }
            else if (v is EngineObject) { w.WriteAttributeString("Type", "Object"); w.WriteString(((EngineObject)v).Id); }
            else if (v is byte[]) { w.WriteAttributeString("Type", "Bytes"); w.WriteString(Convert.ToBase64String((byte[])v)); }
            else if (v is KeyValuePair<string, uint>)
            {
                var p = (KeyValuePair<string, uint>)v;
                w.WriteAttributeString("Type", "PairUInt32"); w.WriteAttributeString("Key", p.Key ?? ""); w.WriteString(p.Value.ToString(CultureInfo.InvariantCulture));
            }
            else if (v is KeyValuePair<string, string>)
            {
                var p = (KeyValuePair<string, string>)v;
                w.WriteAttributeString("Type", "PairString"); w.WriteAttributeString("Key", p.Key ?? ""); w.WriteString(p.Value ?? "");
            }
            else if (v is List<double>)
            {
                w.WriteAttributeString("Type", "Doubles");
                w.WriteString(string.Join(" ", ((List<double>)v).Select(x => x.ToString("R", CultureInfo.InvariantCulture))));
            }
            else if (v is IList) { w.WriteAttributeString("Type", "List"); foreach (object x in (IList)v) WriteValue(w, x); }
            else
            {
                w.WriteAttributeString("Type", Type.GetTypeCode(v.GetType()).ToString());
                w.WriteString(v is double ? ((double)v).ToString("R", CultureInfo.InvariantCulture)
                            : v is float ? ((float)v).ToString("R", CultureInfo.InvariantCulture)
                            : Convert.ToString(v, CultureInfo.InvariantCulture));
            }
            w.WriteEndElement();
        }

        // ------------------------------------------------------------------ load
        public static bool Load(Display d, string xml, bool replaceAll, Dictionary<string, string> replace)
        {
            if (string.IsNullOrEmpty(xml)) return false;
            if (replace != null) foreach (var kv in replace) if (!string.IsNullOrEmpty(kv.Key)) xml = xml.Replace(kv.Key, kv.Value ?? "");
            var doc = new XmlDocument();
            try { doc.LoadXml(xml); } catch (XmlException) { return false; }
            if (replaceAll) foreach (string id in d.AllIds()) d.Destroy(id);
            bool ok = true;
            var loaded = new List<KeyValuePair<EngineObject, XmlElement>>();
            foreach (XmlElement x in doc.SelectNodes("//Object").OfType<XmlElement>())
            {
                if (!x.HasAttribute("Class") || !x.HasAttribute("Id")) { ok = false; continue; }
                loaded.Add(new KeyValuePair<EngineObject, XmlElement>(d.Create(x.GetAttribute("Class"), x.GetAttribute("Id")), x));
            }
            // values after all objects exist, so that references by id find their objects
            foreach (var kv in loaded) ReadContent(d, kv.Key, kv.Value);
            return ok;
        }
        static void ReadContent(Display d, EngineObject o, XmlElement x)
        {
            var calls = new Dictionary<string, List<Entry>>(StringComparer.Ordinal);
            foreach (XmlElement s in x.ChildNodes.OfType<XmlElement>().Where(e => e.Name == "Set"))
            {
                string name = s.GetAttribute("Name");
                List<Entry> l;
                if (!calls.TryGetValue(name, out l)) calls[name] = l = new List<Entry>();
                l.Add(new Entry(s.ChildNodes.OfType<XmlElement>().Select(v => ReadValue(d, v)).ToArray()));
            }
            foreach (var kv in calls) o.Store[kv.Key] = kv.Value;
            foreach (XmlElement c in x.ChildNodes.OfType<XmlElement>().Where(e => e.Name == "Child"))
            {
                string key = c.GetAttribute("Key");
                EngineObject child;
                if (!o.Children.TryGetValue(key, out child) || child.Destroyed)
                    o.Children[key] = child = new EngineObject(c.GetAttribute("Class"), o.Id + "." + key, d, IntPtr.Zero) { Owner = o };
                ReadContent(d, child, c);
            }
        }
        static object ReadValue(Display d, XmlElement v)
        {
            string t = v.GetAttribute("Type"), s = v.InnerText;
            switch (t)
            {
                case "Null": return null;
                case "String": return s;
                case "Object": return (object)d.Find(s) ?? s;
                case "Bytes": return Convert.FromBase64String(s);
                case "PairUInt32": return new KeyValuePair<string, uint>(v.GetAttribute("Key"), uint.Parse(s, CultureInfo.InvariantCulture));
                case "PairString": return new KeyValuePair<string, string>(v.GetAttribute("Key"), s);
                case "Doubles": return s.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries).Select(p => double.Parse(p, CultureInfo.InvariantCulture)).ToList();
                case "List": return v.ChildNodes.OfType<XmlElement>().Select(e => ReadValue(d, e)).ToList();
            }
            TypeCode code;
            if (!Enum.TryParse(t, out code)) return s;
            return Convert.ChangeType(s, code, CultureInfo.InvariantCulture);
        }
    }
}
