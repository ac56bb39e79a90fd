// Stand-in for the instrument: SCPI header matching (short/long forms, optional nodes, numeric suffixes) and
// parameter helpers used by Device.cs.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;

namespace InstrumentStandIn
{
    internal sealed class ScpiError : Exception
    {
        public readonly int Code;
        public ScpiError(int code, string text) : base(text) { Code = code; }
    }

    /// <summary>What a handler gets: the parameter text and the numeric suffixes of the header nodes.</summary>
    internal sealed class Ctx
    {
        public string Args = "";
        public List<int> Suffix = new List<int>();
        public byte[] Binary;   // set by handlers that answer with a binary block

        public int S(int i, int def = 1) { return i < Suffix.Count && Suffix[i] >= 0 ? Suffix[i] : def; }

        public string[] List()
        {
            return Scpi.SplitParams(Args);
        }

        public string Arg0
        {
            get
            {
                string[] l = List();
                if (l.Length == 0 || l[0].Length == 0) throw new ScpiError(-109, "Missing parameter");
                return l[0];
            }
        }

        public double Num(double min = double.NegativeInfinity, double max = double.PositiveInfinity, double def = double.NaN)
        {
            return Scpi.ParseNumber(Arg0, min, max, def);
        }

        public bool Bool()
        {
            return Scpi.ParseBool(Arg0);
        }
    }

    internal sealed class Node
    {
        public string Short, Long;
        public bool Optional, Suffix;
    }

    internal sealed class Command
    {
        public List<Node> Nodes;
        public bool Query;
        public Func<Ctx, string> Handler;
        public string Pattern;
    }

    internal static class Scpi
    {
        public static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        /// <summary>Pattern "STATus:OPERation:INSTrument:ISUMmary#:EVENt" ; "[DC]" optional node; "#" numeric suffix.</summary>
        public static List<Node> ParsePattern(string pattern)
        {
            var nodes = new List<Node>();
            foreach (string raw in pattern.Split(':'))
            {
                string p = raw;
                var n = new Node();
                if (p.StartsWith("[") && p.EndsWith("]")) { n.Optional = true; p = p.Substring(1, p.Length - 2); }
                if (p.EndsWith("#")) { n.Suffix = true; p = p.Substring(0, p.Length - 1); }
                var sb = new StringBuilder();
                foreach (char c in p) if (char.IsUpper(c) || char.IsDigit(c)) sb.Append(c);
                n.Short = sb.ToString();
                n.Long = p.ToUpperInvariant();
                nodes.Add(n);
            }
            return nodes;
        }

        /// <summary>Matches the header nodes of a command (already split at ':') against a pattern.</summary>
        public static bool Match(List<Node> pat, int pi, string[] input, int ii, List<int> suffixes)
        {
            if (pi == pat.Count) return ii == input.Length;
            Node node = pat[pi];
            if (ii < input.Length)
            {
                string word = input[ii];
                int cut = word.Length;
                while (cut > 0 && char.IsDigit(word[cut - 1])) cut--;
                string letters = word.Substring(0, cut).ToUpperInvariant();
                string digits = word.Substring(cut);
                bool nameOk = letters == node.Short || letters == node.Long;
                // nodes whose name itself ends in digits are not used here
                if (nameOk && (digits.Length == 0 || node.Suffix))
                {
                    int mark = suffixes.Count;
                    suffixes.Add(digits.Length == 0 ? -1 : int.Parse(digits, Inv));
                    if (Match(pat, pi + 1, input, ii + 1, suffixes)) return true;
                    suffixes.RemoveRange(mark, suffixes.Count - mark);
                }
            }
            if (node.Optional)
            {
                int mark = suffixes.Count;
                suffixes.Add(-1);
                if (Match(pat, pi + 1, input, ii, suffixes)) return true;
                suffixes.RemoveRange(mark, suffixes.Count - mark);
            }
            return false;
        }

        /// <summary>Splits a program message at ';' outside quotes.</summary>
        public static List<string> SplitUnits(string line)
        {
            var units = new List<string>();
            var sb = new StringBuilder();
            char quote = '\0';
            foreach (char c in line)
            {
                if (quote != '\0') { if (c == quote) quote = '\0'; sb.Append(c); continue; }
                if (c == '"' || c == '\'') { quote = c; sb.Append(c); continue; }
                if (c == ';') { units.Add(sb.ToString()); sb.Clear(); continue; }
                sb.Append(c);
            }
            units.Add(sb.ToString());
            return units;
        }

        /// <summary>Splits parameters at ',' outside quotes and parentheses; trims blanks.</summary>
        public static string[] SplitParams(string args)
        {
            var list = new List<string>();
            if (string.IsNullOrWhiteSpace(args)) return list.ToArray();
            var sb = new StringBuilder();
            char quote = '\0';
            int depth = 0;
            foreach (char c in args)
            {
                if (quote != '\0') { if (c == quote) quote = '\0'; sb.Append(c); continue; }
                if (c == '"' || c == '\'') { quote = c; sb.Append(c); continue; }
                if (c == '(') depth++;
                if (c == ')') depth--;
                if (c == ',' && depth == 0) { list.Add(sb.ToString().Trim()); sb.Clear(); continue; }
                sb.Append(c);
            }
            list.Add(sb.ToString().Trim());
            return list.ToArray();
        }

        public static string Unquote(string s)
        {
            s = s.Trim();
            if (s.Length >= 2 && (s[0] == '\'' || s[0] == '"') && s[s.Length - 1] == s[0]) return s.Substring(1, s.Length - 2);
            return s;
        }

        public static bool ParseBool(string s)
        {
            switch (s.Trim().ToUpperInvariant())
            {
                case "1": case "ON": return true;
                case "0": case "OFF": return false;
            }
            if (double.TryParse(s, NumberStyles.Float, Inv, out double d)) return Math.Round(d) != 0;
            throw new ScpiError(-224, "Illegal parameter value");
        }

        /// <summary>Decimal number with optional unit suffix (V, A, S, MA, UA, MS, US, MV) or MIN/MAX/DEF.</summary>
        public static double ParseNumber(string s, double min, double max, double def)
        {
            string t = s.Trim().ToUpperInvariant();
            // Without a finite bound, MIN and MAX give 0 in this stub, whereas an instrument
            // following SCPI answers with its own limit for that setting.
            if (t == "MIN" || t == "MINIMUM") return double.IsInfinity(min) ? 0 : min;
            if (t == "MAX" || t == "MAXIMUM") return double.IsInfinity(max) ? 0 : max;
            if (t == "DEF" || t == "DEFAULT") { if (!double.IsNaN(def)) return def; throw new ScpiError(-224, "Illegal parameter value"); }
            double scale = 1;
            string[] units = { "MV", "MA", "UA", "MS", "US", "V", "A", "S", "W", "OHM" };
            double[] scales = { 1e-3, 1e-3, 1e-6, 1e-3, 1e-6, 1, 1, 1, 1, 1 };
            for (int i = 0; i < units.Length; i++)
            {
                if (t.EndsWith(units[i]) && t.Length > units[i].Length && (char.IsDigit(t[t.Length - units[i].Length - 1]) || t[t.Length - units[i].Length - 1] == ' ' || t[t.Length - units[i].Length - 1] == '.'))
                {
                    t = t.Substring(0, t.Length - units[i].Length).Trim();
                    scale = scales[i];
                    break;
                }
            }
            if (!double.TryParse(t, NumberStyles.Float, Inv, out double v)) throw new ScpiError(-151, "Invalid string data");
            v *= scale;
            if (v < min || v > max) throw new ScpiError(-222, "Data out of range");
            return v;
        }

        /// <summary>Channel list "(@1,3)" or "(@1:3)"; null when the text is not a channel list.</summary>
        public static List<int> ChannelList(string s, int channels)
        {
            s = s.Trim();
            if (!s.StartsWith("(@") || !s.EndsWith(")")) return null;
            var result = new List<int>();
            foreach (string part in s.Substring(2, s.Length - 3).Split(','))
            {
                string p = part.Trim();
                if (p.Length == 0) continue;
                int colon = p.IndexOf(':');
                int a, b;
                if (colon >= 0)
                {
                    if (!int.TryParse(p.Substring(0, colon), out a) || !int.TryParse(p.Substring(colon + 1), out b)) throw new ScpiError(-224, "Illegal parameter value");
                }
                else
                {
                    if (!int.TryParse(p, out a)) throw new ScpiError(-224, "Illegal parameter value");
                    b = a;
                }
                // A reversed range such as (@3:1) adds no channels in this stub, while SCPI
                // channel lists also accept ranges that run downward.
                for (int c = a; c <= b; c++)
                {
                    if (c < 1 || c > channels) throw new ScpiError(-222, "Data out of range");
                    result.Add(c);
                }
            }
            return result;
        }

        public static string Num(double v)
        {
            return v.ToString("0.000000", Inv);
        }

        public static string Sci(double v)
        {
            return v.ToString("0.000000E+00", Inv);
        }
    }
}
