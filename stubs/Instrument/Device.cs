// Stand-in for the instrument: the device state and its SCPI command set (identification, error queue, status
// registers, channels and measurements, fast logging, instrument logging with log files, clock).
// Everything a query answers follows from the time and from what was set; nothing is canned.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.Linq;
using System.Text;

namespace InstrumentStandIn
{
    /// <summary>SCPI status register: condition, latched event (positive/negative transition filters), enable.</summary>
    internal sealed class Reg
    {
        public int Cond, Event, Enable, Ptr = 0x7FFF, Ntr;

        public void Set(int cond)
        {
            int rising = ~Cond & cond, falling = Cond & ~cond;
            Event |= (rising & Ptr) | (falling & Ntr);
            Cond = cond;
        }

        public int ReadEvent()
        {
            int e = Event;
            Event = 0;
            return e;
        }

        public bool Summary => (Event & Enable) != 0;
    }

    internal sealed class Channel
    {
        public int Number;
        public double VSet, ILim, Load;
        public bool Output;
        public double Range = 10, AutoDownMin = 0.01, AutoUpThr = 0.0001, AutoDownThr = 0.1, DeadTime = 0.0002;
        public bool AutoRange = true;
        public string UpApproach = "TOP", Interpolation = "LINEAR";

        // fast logging
        public string SRateToken = "S500K";
        public double Rate = 500000;
        public double Duration;          // seconds, 0 = unlimited
        public string Target = "SCPI";
        public bool FlogTriggered;      // FLOG:TRIGgered setting
        public bool FlogArmed;          // waiting for a trigger
        public double ArmTime;          // mono time of arming
        public bool FlogOn;             // started
        public double FlogStart;        // mono time of the first sample
        public long Delivered, Dropped; // samples read / lost since the start
        public bool Overflow, TriggerSeen;
    }

    internal sealed class LogFile
    {
        public string Name;
        public DateTime StartClock;
        public double StartMono, Interval;
        public double EndMono = double.PositiveInfinity; // set when logging stops
        public long MaxRows = long.MaxValue;
        public string Mode;
    }

    internal sealed class Device
    {
        private readonly object _lock = new object();
        private readonly Stopwatch _sw = Stopwatch.StartNew();
        private readonly DateTime _boot = DateTime.Now;
        private TimeSpan _clockOffset = TimeSpan.Zero;
        private readonly List<Command> _commands = new List<Command>();
        private readonly Queue<(int, string)> _errors = new Queue<(int, string)>();
        private int _esr, _ese, _sre;

        private readonly Reg _oper = new Reg(), _ques = new Reg(), _operInst = new Reg(), _quesInst = new Reg();
        private readonly Reg[] _operIsum, _quesIsum;
        private readonly Channel[] _ch;
        private int _selected = 1;

        // instrument logging
        private string _logMode = "UNL";
        private long _logCount = 10;
        private double _logDuration = 10, _logInterval = 1;
        private DateTime _logSTime = DateTime.MinValue;
        private bool _logTriggered, _logArmed, _logOn;
        private bool _logTriggerSeen;   // the current log was started by its trigger (until LOG 0 or re-arming)
        private double _logArmTime, _logStartMono, _logWaitUntil = -1;
        private LogFile _logCurrent;
        private readonly List<LogFile> _logFiles = new List<LogFile>();

        private readonly string _maker, _model, _order, _serial, _version, _options;
        private readonly double _triggerDelay, _blockSeconds, _bufferSeconds;

        public string Identity => _maker + "," + _model + "," + _order + "/" + _serial + "," + _version;

        public Device()
        {
            _maker = Env.Str("INSTRUMENT_MAKER", "Stand-in");
            _model = Env.Str("INSTRUMENT_MODEL", "TORNETRA204");
            _order = Env.Str("INSTRUMENT_ORDER", "0000.0000K04");
            _serial = Env.Str("INSTRUMENT_SERIAL", "000001");
            _version = Env.Str("INSTRUMENT_VERSION", "03.001.020");
            string idn = Env.Str("INSTRUMENT_IDN", "");
            if (idn.Length > 0)
            {
                string[] f = idn.Split(',');
                if (f.Length > 0) _maker = f[0];
                if (f.Length > 1) _model = f[1];
                if (f.Length > 2) { int s = f[2].IndexOf('/'); _order = s < 0 ? f[2] : f[2].Substring(0, s); _serial = s < 0 ? "" : f[2].Substring(s + 1); }
                if (f.Length > 3) _version = string.Join(",", f.Skip(3));
            }
            _options = Env.Str("INSTRUMENT_OPT", "K103");
            _triggerDelay = Env.Dbl("INSTRUMENT_TRIGGER_DELAY", 2.0);
            _blockSeconds = Env.Dbl("INSTRUMENT_FLOG_BLOCK", 0.1);
            _bufferSeconds = Env.Dbl("INSTRUMENT_FLOG_BUFFER", 2.0);

            int n = ChannelCountFromModel(_model);
            _ch = new Channel[n];
            _operIsum = new Reg[n];
            _quesIsum = new Reg[n];
            bool outputOn = Env.Str("INSTRUMENT_OUTPUT", "1") != "0";
            double[] v = { 5.0, 3.3, 12.0, 1.8 };
            double[] r = { 10.0, 22.0, 47.0, 4.7 };
            for (int i = 0; i < n; i++)
            {
                _ch[i] = new Channel { Number = i + 1, VSet = v[i % 4], ILim = 1.0, Load = r[i % 4], Output = outputOn };
                _operIsum[i] = new Reg { Enable = 0x7FFF };
                _quesIsum[i] = new Reg { Enable = 0x7FFF };
            }
            Register();
        }

        private static int ChannelCountFromModel(string model)
        {
            string m = model.Trim();
            char c = (m.StartsWith("NGE") || m.StartsWith("NGC") || m.StartsWith("HMP")) && m.Length >= 2 ? m[m.Length - 2] : (m.Length > 0 ? m[m.Length - 1] : '1');
            int n = char.IsDigit(c) ? c - '0' : 1;
            return Math.Max(1, Math.Min(n, 8));
        }

        private double Mono => _sw.Elapsed.TotalSeconds;
        private DateTime Clock(double mono) => _boot + TimeSpan.FromSeconds(mono) + _clockOffset;

        // ------------------------------------------------------------------ the measured values
        /// <summary>Voltage and current of a channel at mono time t (seconds since the stand-in started).</summary>
        private void Sample(Channel c, double t, out double u, out double i)
        {
            if (!c.Output)
            {
                u = 0.0004 * Math.Sin(2 * Math.PI * t / 5.0 + c.Number);
                i = 0.000002 * Math.Sin(2 * Math.PI * t / 3.0 + c.Number);
                return;
            }
            double slow = Math.Sin(2 * Math.PI * t / 7.0 + c.Number);
            double ripple = Math.Sin(2 * Math.PI * 50.0 * t + c.Number);
            double load = c.Load * (1.0 + 0.2 * Math.Sin(2 * Math.PI * t / 11.0 + 0.5 * c.Number));
            u = c.VSet * (1.0 + 0.001 * slow) + 0.002 * ripple;
            i = u / load;
            if (i > c.ILim)
            {
                // constant-current mode: the voltage follows the limit
                i = c.ILim * (1.0 + 0.0005 * ripple);
                u = i * load;
            }
            else
            {
                i *= 1.0 + 0.01 * Math.Sin(2 * Math.PI * 50.0 * t + 1.0 + c.Number);
            }
        }

        // ------------------------------------------------------------------ fast logging model
        private long FlogLimit(Channel c) => c.Duration > 0 ? (long)Math.Floor(c.Duration * c.Rate + 1e-6) : long.MaxValue;

        private long FlogProduced(Channel c, double now)
        {
            if (!c.FlogOn) return c.Delivered + c.Dropped;
            long n = (long)Math.Floor((now - c.FlogStart) * c.Rate);
            return Math.Max(0, Math.Min(n, FlogLimit(c)));
        }

        private bool FlogRunning(Channel c, double now) => c.FlogOn && FlogProduced(c, now) < FlogLimit(c);

        private long FlogPending(Channel c, double now)
        {
            long pending = FlogProduced(c, now) - c.Delivered - c.Dropped;
            long cap = Math.Max(1, (long)(c.Rate * _bufferSeconds));
            if (pending > cap)
            {
                c.Dropped += pending - cap;
                c.Overflow = true;
                pending = cap;
            }
            return pending;
        }

        private void StartFlog(Channel c, double now, bool triggered)
        {
            c.FlogOn = true;
            c.FlogArmed = false;
            c.FlogStart = now;
            c.Delivered = 0;
            c.Dropped = 0;
            c.Overflow = false;
            c.TriggerSeen = triggered;
        }

        private void StopFlog(Channel c)
        {
            c.FlogOn = false;
            c.FlogArmed = false;
            c.TriggerSeen = false;
        }

        private void Trigger(double now)
        {
            foreach (Channel c in _ch)
                if (c.FlogArmed) StartFlog(c, now, true);
            if (_logArmed) StartLog(now, true);
        }

        // ------------------------------------------------------------------ instrument logging model
        private void StartLog(double now, bool triggered = false)
        {
            _logArmed = false;
            _logOn = true;
            _logTriggerSeen = triggered;
            _logStartMono = now;
            _logWaitUntil = -1;
            if (_logMode == "SPAN")
            {
                double wait = (_logSTime - Clock(now)).TotalSeconds;
                if (wait > 0) { _logStartMono = now + wait; _logWaitUntil = _logStartMono; }
            }
            DateTime startClock = Clock(_logStartMono);
            var f = new LogFile
            {
                Name = "/int/logging/LOG-" + startClock.ToString("yyyyMMdd_HHmmss", CultureInfo.InvariantCulture) + ".csv",
                StartClock = startClock,
                StartMono = _logStartMono,
                Interval = _logInterval,
                Mode = _logMode,
            };
            // the same second twice gives a distinct name
            int k = 1;
            string baseName = f.Name;
            while (_logFiles.Any(x => x.Name == f.Name)) f.Name = baseName.Replace(".csv", "_" + (k++) + ".csv");
            if (_logMode == "COUN") f.MaxRows = _logCount;
            if (_logMode == "DUR" || _logMode == "SPAN") f.EndMono = _logStartMono + _logDuration;
            _logCurrent = f;
            _logFiles.Add(f);
        }

        private bool LogRunning(double now)
        {
            if (_logArmed) return true;
            if (!_logOn || _logCurrent == null) return false;
            LogFile f = _logCurrent;
            if (now >= f.EndMono) return false;
            if (f.MaxRows != long.MaxValue && now >= f.StartMono + (f.MaxRows - 1) * f.Interval) return false;
            return true;
        }

        private void StopLog(double now)
        {
            _logArmed = false;
            _logTriggerSeen = false;
            if (_logOn && _logCurrent != null && now < _logCurrent.EndMono) _logCurrent.EndMono = now;
            _logOn = false;
        }

        private string LogText(LogFile f, double now)
        {
            var sb = new StringBuilder();
            sb.Append("#Device,").Append(Identity).Append('\n');
            sb.Append("#Mode,").Append(f.Mode).Append('\n');
            sb.Append("#Interval[s],").Append(f.Interval.ToString("0.000", Scpi.Inv)).Append('\n');
            sb.Append("#Start,").Append(f.StartClock.ToString("yyyy-MM-dd HH:mm:ss", Scpi.Inv)).Append('\n');
            sb.Append("Timestamp");
            for (int c = 1; c <= _ch.Length; c++) sb.Append(",U").Append(c).Append("[V],I").Append(c).Append("[A],P").Append(c).Append("[W]");
            sb.Append('\n');
            double end = Math.Min(now, f.EndMono);
            for (long k = 0; k < f.MaxRows; k++)
            {
                double t = f.StartMono + k * f.Interval;
                if (t > end + 1e-9) break;
                sb.Append(f.StartClock.AddSeconds(k * f.Interval).ToString("yyyy-MM-dd HH:mm:ss.fff", Scpi.Inv));
                foreach (Channel c in _ch)
                {
                    Sample(c, t, out double u, out double i);
                    sb.Append(',').Append(u.ToString("0.00000", Scpi.Inv)).Append(',').Append(i.ToString("0.000000", Scpi.Inv))
                      .Append(',').Append((u * i).ToString("0.00000", Scpi.Inv));
                }
                sb.Append('\n');
            }
            return sb.ToString();
        }

        // ------------------------------------------------------------------ status model
        private void Evaluate(double now)
        {
            // automatic (external) trigger after the configured delay
            if (_triggerDelay >= 0)
            {
                foreach (Channel c in _ch)
                    if (c.FlogArmed && now - c.ArmTime >= _triggerDelay) StartFlog(c, now, true);
                if (_logArmed && now - _logArmTime >= _triggerDelay) StartLog(now, true);
            }
            if (_logOn && !LogRunning(now) && _logCurrent != null) _logOn = false;

            int operInst = 0, quesInst = 0;
            for (int k = 0; k < _ch.Length; k++)
            {
                Channel c = _ch[k];
                long pending = FlogPending(c, now);
                long threshold = Math.Max(1, (long)Math.Ceiling(c.Rate * _blockSeconds));
                bool ready = c.FlogOn && c.Target == "SCPI" && (pending >= threshold || (pending > 0 && !FlogRunning(c, now)));
                int opCond = ready ? 0x1000 : 0;
                _operIsum[k].Set(opCond);
                // 0x1000: running after a trigger (a triggered fast log of this channel, or a triggered instrument log,
                // which records every channel)
                int quCond = (c.Overflow ? 0x0800 : 0) | (c.TriggerSeen && c.FlogOn ? 0x1000 : 0) | (_logTriggerSeen ? 0x1000 : 0);
                _quesIsum[k].Set(quCond);
                if (_operIsum[k].Summary) operInst |= 1 << (k + 1);
                if (_quesIsum[k].Summary) quesInst |= 1 << (k + 1);
            }
            _operInst.Set(operInst);
            _quesInst.Set(quesInst);
            _oper.Set((LogRunning(now) ? 0x0400 : 0) | (_operInst.Summary ? 0x2000 : 0));
            _ques.Set(_quesInst.Summary ? 0x2000 : 0);
        }

        private int Stb()
        {
            int stb = 0;
            if (_errors.Count > 0) stb |= 0x04;
            if (_ques.Summary) stb |= 0x08;
            if ((_esr & _ese) != 0) stb |= 0x20;
            if (_oper.Summary) stb |= 0x80;
            if ((stb & _sre & ~0x40) != 0) stb |= 0x40;
            return stb;
        }

        private void PushError(int code, string text)
        {
            if (code <= -100 && code > -200) _esr |= 0x20;
            else if (code <= -200 && code > -300) _esr |= 0x10;
            else if (code <= -300 && code > -400) _esr |= 0x08;
            else if (code <= -400 && code > -500) _esr |= 0x04;
            if (_errors.Count >= 16) return;
            if (_errors.Count == 15) { _errors.Enqueue((-350, "Queue overflow")); return; }
            _errors.Enqueue((code, text));
        }

        // ------------------------------------------------------------------ execution
        /// <summary>Runs one program message (one line) and returns the bytes to send back (null for none).</summary>
        public byte[] Execute(string line)
        {
            lock (_lock)
            {
                var replies = new List<byte[]>();
                foreach (string raw in Scpi.SplitUnits(line))
                {
                    string unit = raw.Trim();
                    if (unit.Length == 0) continue;
                    double now = Mono;
                    Evaluate(now);
                    try
                    {
                        byte[] r = Run(unit);
                        if (r != null) replies.Add(r);
                    }
                    catch (ScpiError e)
                    {
                        PushError(e.Code, e.Message);
                        Program.Log("error " + e.Code + " \"" + e.Message + "\" for: " + unit);
                    }
                    Evaluate(Mono);
                }
                if (replies.Count == 0) return null;
                var outp = new List<byte>();
                for (int i = 0; i < replies.Count; i++)
                {
                    if (i > 0) outp.Add((byte)';');
                    outp.AddRange(replies[i]);
                }
                outp.Add((byte)'\n');
                return outp.ToArray();
            }
        }

        private byte[] Run(string unit)
        {
            int sp = 0;
            while (sp < unit.Length && !char.IsWhiteSpace(unit[sp])) sp++;
            string header = unit.Substring(0, sp);
            string args = unit.Substring(sp).Trim();
            bool query = header.EndsWith("?");
            if (query) header = header.Substring(0, header.Length - 1);
            string[] nodes;
            if (header.StartsWith("*")) nodes = new[] { header };
            else nodes = header.TrimStart(':').Split(':');
            if (nodes.Any(n => n.Length == 0)) throw new ScpiError(-113, "Undefined header");

            foreach (Command cmd in _commands)
            {
                if (cmd.Query != query) continue;
                var ctx = new Ctx { Args = args };
                if (nodes.Length == 1 && nodes[0].StartsWith("*"))
                {
                    if (!string.Equals(cmd.Pattern, nodes[0], StringComparison.OrdinalIgnoreCase)) continue;
                }
                else if (cmd.Pattern.StartsWith("*") || !Scpi.Match(cmd.Nodes, 0, nodes, 0, ctx.Suffix))
                {
                    continue;
                }
                string reply = cmd.Handler(ctx);
                if (ctx.Binary != null) return ctx.Binary;
                if (!query) return null;
                if (reply == null) throw new ScpiError(-410, "Query INTERRUPTED");
                return Encoding.Latin1.GetBytes(reply);
            }
            throw new ScpiError(-113, "Undefined header");
        }

        private void Add(string pattern, Func<Ctx, string> query, Action<Ctx> set)
        {
            if (query != null) _commands.Add(new Command { Pattern = pattern, Nodes = Scpi.ParsePattern(pattern), Query = true, Handler = query });
            if (set != null) _commands.Add(new Command { Pattern = pattern, Nodes = Scpi.ParsePattern(pattern), Query = false, Handler = c => { set(c); return null; } });
        }

        private Channel Sel => _ch[_selected - 1];

        /// <summary>
        /// The sample rate a FLOG:SRAT token names: S&lt;number&gt;[K|M], where a K or M inside the number is its decimal
        /// point (S1K953 = 1.953 kS/s, S62K5 = 62.5 kS/s; S010K = 10 kS/s). The old table's rates are the 500 kS/s
        /// clock divided by 2^k, written with their digits cut off (S976, S1K953, S15K625, S31K25); a token that
        /// reads like that (no leading zero, within 2 %) is the exact divided rate (S1K953 = 1953.125 S/s, S976 = 976.5625 S/s,
        /// S15 = 15.2587... S/s); other tokens are the number itself (S100, S001K, S050K, S1K = 1000 S/s).
        /// </summary>
        private static double RateFromToken(string token)
        {
            string t = token.Trim().ToUpperInvariant();
            if (t.StartsWith("S")) t = t.Substring(1);
            double mult = 1;
            int unit = t.IndexOfAny(new[] { 'K', 'M' });
            if (unit > 0)
            {
                mult = t[unit] == 'K' ? 1000 : 1e6;
                string tail = t.Substring(unit + 1);
                if (tail.Length > 0 && !tail.All(char.IsDigit)) throw new ScpiError(-224, "Illegal parameter value");
                t = t.Substring(0, unit) + (tail.Length > 0 ? "." + tail : "");
            }
            if (t.Length == 0 || !t.All(ch => char.IsDigit(ch) || ch == '.') || t.Count(ch => ch == '.') > 1
                || !double.TryParse(t, NumberStyles.Float, Scpi.Inv, out double v) || v <= 0 || v * mult > 1e6)
                throw new ScpiError(-224, "Illegal parameter value");
            int dot = t.IndexOf('.');
            int decimals = dot < 0 ? 0 : t.Length - dot - 1;
            // the new table writes fixed fields with leading zeros (S001K, S010K, S050K): those are exact
            if (t.StartsWith("0")) return v * mult;
            for (int k = 0; k <= 20; k++)
            {
                double exact = 500000.0 / Math.Pow(2, k);
                double scale = Math.Pow(10, decimals) / mult;
                bool cutOff = Math.Abs(Math.Floor(exact * scale + 1e-9) - Math.Round(v * Math.Pow(10, decimals))) < 0.5;
                if (cutOff && exact - v * mult < 0.02 * exact) return exact;
            }
            return v * mult;
        }

        private static string Keyword(string arg, params string[] longForms)
        {
            string a = arg.Trim().ToUpperInvariant();
            foreach (string l in longForms)
            {
                var sb = new StringBuilder();
                foreach (char ch in l) if (char.IsUpper(ch)) sb.Append(ch);
                if (a == l.ToUpperInvariant() || a == sb.ToString()) return sb.ToString();
            }
            throw new ScpiError(-224, "Illegal parameter value");
        }

        private void Register()
        {
            // ---- common commands
            Add("*IDN", c => Identity, null);
            Add("*OPT", c => _options.Length == 0 ? "0" : _options, null);
            Add("*CLS", null, c =>
            {
                _errors.Clear();
                _esr = 0;
                foreach (Reg r in new[] { _oper, _ques, _operInst, _quesInst }.Concat(_operIsum).Concat(_quesIsum)) r.Event = 0;
            });
            // In this stub *RST only stops fast logging on every channel, stops instrument logging
            // and selects channel 1. Voltage, current limit, output state, range and logging
            // settings stay as they were. IEEE 488.2 instead has *RST put the device-specific
            // settings into a defined reset state.
            Add("*RST", null, c =>
            {
                foreach (Channel ch in _ch) StopFlog(ch);
                StopLog(Mono);
                _selected = 1;
            });
            Add("*TRG", null, c => Trigger(Mono));
            Add("*STB", c => Stb().ToString(Scpi.Inv), null);
            Add("*ESR", c => { int e = _esr; _esr = 0; return e.ToString(Scpi.Inv); }, null);
            Add("*ESE", c => _ese.ToString(Scpi.Inv), c => _ese = (int)c.Num(0, 255));
            Add("*SRE", c => _sre.ToString(Scpi.Inv), c => _sre = (int)c.Num(0, 255));
            Add("*OPC", c => "1", c => _esr |= 0x01);
            Add("*WAI", null, c => { });
            // In this stub *TST? always answers 0 without testing anything. Under IEEE 488.2 the
            // query runs the device's self-test, and 0 means the test passed.
            Add("*TST", c => "0", null);

            // ---- system
            Add("SYSTem:ERRor:[NEXT]", c =>
            {
                if (_errors.Count == 0) return "0,\"No error\"";
                var (code, text) = _errors.Dequeue();
                return code.ToString(Scpi.Inv) + ",\"" + text + "\"";
            }, null);
            Add("SYSTem:ERRor:ALL", c =>
            {
                if (_errors.Count == 0) return "0,\"No error\"";
                var parts = new List<string>();
                while (_errors.Count > 0) { var (code, text) = _errors.Dequeue(); parts.Add(code.ToString(Scpi.Inv) + ",\"" + text + "\""); }
                return string.Join(",", parts);
            }, null);
            Add("SYSTem:ERRor:COUNt", c => _errors.Count.ToString(Scpi.Inv), null);
            Add("SYSTem:VERSion", c => "1999.0", null);
            Add("SYSTem:DATE", c => Clock(Mono).ToString("yyyy,MM,dd", Scpi.Inv), c =>
            {
                string[] p = c.List();
                if (p.Length != 3) throw new ScpiError(-109, "Missing parameter");
                DateTime now = Clock(Mono);
                DateTime target;
                try { target = new DateTime(int.Parse(p[0]), int.Parse(p[1]), int.Parse(p[2]), now.Hour, now.Minute, now.Second, now.Millisecond); }
                catch (Exception) { throw new ScpiError(-222, "Data out of range"); }
                _clockOffset += target - now;
            });
            Add("SYSTem:TIME", c => Clock(Mono).ToString("HH,mm,ss", Scpi.Inv), c =>
            {
                string[] p = c.List();
                if (p.Length != 3) throw new ScpiError(-109, "Missing parameter");
                DateTime now = Clock(Mono);
                DateTime target;
                try { target = now.Date + new TimeSpan(0, int.Parse(p[0]), int.Parse(p[1]), (int)Math.Floor(double.Parse(p[2], Scpi.Inv))); }
                catch (Exception) { throw new ScpiError(-222, "Data out of range"); }
                _clockOffset += target - now;
            });
            Add("SYSTem:REMote", null, c => { });
            Add("SYSTem:LOCal", null, c => { });
            Add("SYSTem:RWLock", null, c => { });
            Add("SYSTem:BEEPer:[IMMediate]", null, c => { });

            // ---- status
            Reg[] regs = { _oper, _ques };
            string[] regNames = { "OPERation", "QUEStionable" };
            for (int k = 0; k < 2; k++)
            {
                Reg top = regs[k];
                Reg inst = k == 0 ? _operInst : _quesInst;
                Reg[] isum = k == 0 ? _operIsum : _quesIsum;
                string b = "STATus:" + regNames[k];
                AddReg(b, c => top);
                AddReg(b + ":INSTrument", c => inst);
                AddReg(b + ":INSTrument:ISUMmary#", c =>
                {
                    int n = c.S(3, 1);
                    if (n < 1 || n > isum.Length) throw new ScpiError(-114, "Header suffix out of range");
                    return isum[n - 1];
                });
            }
            Add("STATus:PRESet", null, c =>
            {
                foreach (Reg r in new[] { _oper, _ques, _operInst, _quesInst }) { r.Enable = 0; r.Ptr = 0x7FFF; r.Ntr = 0; }
            });

            // ---- channel selection
            Add("INSTrument:[SELect]", c => "OUT" + _selected, c => _selected = ParseChannelName(c.Arg0));
            Add("INSTrument:NSELect", c => _selected.ToString(Scpi.Inv), c => _selected = ParseChannelName(c.Arg0));

            // ---- source and output
            Add("[SOURce]:VOLTage:[LEVel]:[IMMediate]:[AMPLitude]", c => Scpi.Num(Sel.VSet), c => Sel.VSet = c.Num(0, 64, 0));
            Add("[SOURce]:CURRent:[LEVel]:[IMMediate]:[AMPLitude]", c => Scpi.Num(Sel.ILim), c => Sel.ILim = c.Num(0, 10, 1));
            Add("APPLy", c => Scpi.Num(Sel.VSet) + "," + Scpi.Num(Sel.ILim), c =>
            {
                string[] p = c.List();
                if (p.Length > 0) Sel.VSet = Scpi.ParseNumber(p[0], 0, 64, 0);
                if (p.Length > 1) Sel.ILim = Scpi.ParseNumber(p[1], 0, 10, 1);
            });
            Add("OUTPut:[STATe]", c => Sel.Output ? "1" : "0", c => Sel.Output = c.Bool());
            Add("OUTPut:SELect", c => Sel.Output ? "1" : "0", c => Sel.Output = c.Bool());
            Add("OUTPut:GENeral", c => _ch.Any(x => x.Output) ? "1" : "0", c => { bool on = c.Bool(); foreach (Channel ch in _ch) ch.Output = on; });
            Add("[SOURce]:RESistance", c => Scpi.Num(Sel.Load), c => Sel.Load = c.Num(0.001, 1e6));

            // ---- measurement
            Add("MEASure:[SCALar]:VOLTage:[DC]", c => Measure(c, 0), null);
            Add("MEASure:[SCALar]:CURRent:[DC]", c => Measure(c, 1), null);
            Add("MEASure:[SCALar]:POWer", c => Measure(c, 2), null);
            Add("READ", c => Measure(c, 0), null);

            // ---- current range and auto-range
            Add("[SENSe]:CURRent:RANGe:[UPPer]", c => Scpi.Sci(Sel.Range), c => Sel.Range = c.Num(0, 10, 10));
            Add("[SENSe]:CURRent:RANGe:AUTO", c => Sel.AutoRange ? "1" : "0", c => Sel.AutoRange = c.Bool());
            Add("[SENSe]:CURRent:RANGe:AUTO:UP:APPRoach", c => Sel.UpApproach, c => Sel.UpApproach = Keyword(c.Arg0, "TOP", "STEPwise", "PERCentage"));
            Add("[SENSe]:CURRent:RANGe:AUTO:UP:THReshold", c => Scpi.Sci(Sel.AutoUpThr), c => Sel.AutoUpThr = c.Num(0, 10, 0.0001));
            Add("[SENSe]:CURRent:RANGe:AUTO:DOWN:THReshold", c => Scpi.Sci(Sel.AutoDownThr), c => Sel.AutoDownThr = c.Num(0, 10, 0.1));
            Add("[SENSe]:CURRent:RANGe:AUTO:DOWN:MINimum", c => Scpi.Sci(Sel.AutoDownMin), c => Sel.AutoDownMin = c.Num(0, 10, 0.01));

            // ---- fast logging
            Add("FLOG:[STATe]", c => FlogRunning(Sel, Mono) ? "1" : "0", c =>
            {
                if (c.Bool()) { if (!Sel.FlogOn || !FlogRunning(Sel, Mono)) StartFlog(Sel, Mono, false); }
                else StopFlog(Sel);
            });
            Add("FLOG:TARGet", c => Sel.Target, c => Sel.Target = Keyword(c.Arg0, "SCPI", "FILE"));
            Add("FLOG:TRIGgered", c => Sel.FlogTriggered ? "1" : "0", c =>
            {
                Sel.FlogTriggered = c.Bool();
                if (Sel.FlogTriggered) { StopFlog(Sel); Sel.FlogArmed = true; Sel.ArmTime = Mono; }
                else { Sel.FlogArmed = false; if (Sel.TriggerSeen) StopFlog(Sel); }
            });
            Add("FLOG:SRATe", c => Sel.SRateToken, c => { Sel.Rate = RateFromToken(c.Arg0); Sel.SRateToken = c.Arg0.Trim().ToUpperInvariant(); });
            Add("FLOG:[FILE]:DURation", c => Scpi.Num(Sel.Duration), c => Sel.Duration = c.Num(0, 1e7, 0));
            Add("FLOG:FILE:TPARtition", c => "0", c => { });
            Add("FLOG:DTIMe", c => Scpi.Sci(Sel.DeadTime), c => Sel.DeadTime = c.Num(0, 10, 0.0002));
            Add("FLOG:INTerpolation", c => Sel.Interpolation, c => Sel.Interpolation = Keyword(c.Arg0, "PARabolic", "NONe", "LVALue", "LINEAR"));
            Add("FLOG:DATA", c =>
            {
                c.Binary = FlogBlock(Sel, Mono);
                return "";
            }, null);
            Add("FLOG:COUNt", c => (Sel.Delivered + FlogPending(Sel, Mono)).ToString(Scpi.Inv), null);

            // ---- instrument logging
            Add("LOG:[STATe]", c => _logOn || _logArmed ? "1" : "0", c =>
            {
                if (c.Bool())
                {
                    if (_logTriggered) { StopLog(Mono); _logArmed = true; _logArmTime = Mono; }
                    else StartLog(Mono);
                }
                else StopLog(Mono);
            });
            Add("LOG:TRIGgered", c => _logTriggered ? "1" : "0", c =>
            {
                // LOG:TRIG ON arms logging; it starts at *TRG (or at the external trigger after the delay)
                _logTriggered = c.Bool();
                if (_logTriggered) { StopLog(Mono); _logArmed = true; _logArmTime = Mono; }
                else _logArmed = false;
            });
            Add("LOG:MODE", c => _logMode == "UNL" ? "UNL" : _logMode, c => _logMode = Keyword(c.Arg0, "UNLimited", "COUNt", "DURation", "SPAN"));
            Add("LOG:COUNt", c => _logCount.ToString(Scpi.Inv), c => _logCount = (long)c.Num(1, 1e9, 10));
            Add("LOG:DURation", c => Scpi.Num(_logDuration), c => _logDuration = c.Num(0.001, 1e8, 10));
            Add("LOG:INTerval", c => Scpi.Num(_logInterval), c => _logInterval = c.Num(0.001, 1e5, 1));
            Add("LOG:STIMe", c => _logSTime.ToString("yyyy,MM,dd,HH,mm,ss", Scpi.Inv), c =>
            {
                string[] p = c.List();
                try
                {
                    if (p.Length == 6) _logSTime = new DateTime(int.Parse(p[0]), int.Parse(p[1]), int.Parse(p[2]), int.Parse(p[3]), int.Parse(p[4]), (int)double.Parse(p[5], Scpi.Inv));
                    else _logSTime = DateTime.Parse(Scpi.Unquote(c.Args), Scpi.Inv);
                }
                catch (Exception) { throw new ScpiError(-224, "Illegal parameter value"); }
            });
            Add("LOG:FNAMe", c => "\"" + (_logCurrent?.Name ?? "") + "\"", null);

            // ---- log files in the instrument
            Add("DATA:LIST", c => string.Join(",", _logFiles.Select(f => "\"" + f.Name + "\"")), null);
            Add("DATA:DATA", c =>
            {
                LogFile f = FindLog(c);
                return "\"" + LogText(f, Mono).Replace("\"", "\"\"") + "\"";
            }, null);
            Add("DATA:POINts", c =>
            {
                LogFile f = FindLog(c);
                string t = LogText(f, Mono);
                return t.Split('\n').Count(l => l.Length > 0 && !l.StartsWith("#") && !l.StartsWith("Timestamp")).ToString(Scpi.Inv);
            }, null);
            Add("DATA:DELete", null, c =>
            {
                LogFile f = FindLog(c);
                if (f == _logCurrent && LogRunning(Mono)) throw new ScpiError(-221, "Settings conflict");
                _logFiles.Remove(f);
            });
        }

        private LogFile FindLog(Ctx c)
        {
            string name = Scpi.Unquote(c.Args);
            if (name.Length == 0) throw new ScpiError(-109, "Missing parameter");
            LogFile f = _logFiles.FirstOrDefault(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                     ?? _logFiles.FirstOrDefault(x => x.Name.EndsWith("/" + name, StringComparison.OrdinalIgnoreCase));
            if (f == null) throw new ScpiError(-256, "File name not found");
            return f;
        }

        private void AddReg(string b, Func<Ctx, Reg> reg)
        {
            Add(b + ":[EVENt]", c => reg(c).ReadEvent().ToString(Scpi.Inv), null);
            Add(b + ":CONDition", c => reg(c).Cond.ToString(Scpi.Inv), null);
            Add(b + ":ENABle", c => reg(c).Enable.ToString(Scpi.Inv), c => reg(c).Enable = (int)c.Num(0, 65535) & 0x7FFF);
            Add(b + ":PTRansition", c => reg(c).Ptr.ToString(Scpi.Inv), c => reg(c).Ptr = (int)c.Num(0, 65535) & 0x7FFF);
            Add(b + ":NTRansition", c => reg(c).Ntr.ToString(Scpi.Inv), c => reg(c).Ntr = (int)c.Num(0, 65535) & 0x7FFF);
        }

        private int ParseChannelName(string arg)
        {
            string a = arg.Trim().ToUpperInvariant();
            foreach (string prefix in new[] { "OUTPUT", "OUTP", "OUT", "CH", "CHANNEL" })
                if (a.StartsWith(prefix)) { a = a.Substring(prefix.Length).Trim(); break; }
            if (!int.TryParse(a, out int n)) throw new ScpiError(-224, "Illegal parameter value");
            if (n < 1 || n > _ch.Length) throw new ScpiError(-222, "Data out of range");
            return n;
        }

        private string Measure(Ctx c, int what)
        {
            List<int> list = c.Args.Length > 0 ? Scpi.ChannelList(c.Args, _ch.Length) : null;
            if (c.Args.Length > 0 && list == null) throw new ScpiError(-224, "Illegal parameter value");
            if (list == null) list = new List<int> { _selected };
            double t = Mono;
            var parts = new List<string>();
            foreach (int n in list)
            {
                Sample(_ch[n - 1], t, out double u, out double i);
                double v = what == 0 ? u : what == 1 ? i : u * i;
                parts.Add(what == 1 ? Scpi.Sci(v) : Scpi.Num(v));
            }
            return string.Join(",", parts);
        }

        private byte[] FlogBlock(Channel c, double now)
        {
            long pending = c.FlogOn || c.Delivered + c.Dropped < FlogProduced(c, now) ? FlogPending(c, now) : 0;
            long first = c.Delivered + c.Dropped;
            var data = new byte[pending * 8];
            for (long k = 0; k < pending; k++)
            {
                double t = c.FlogStart + (first + k) / c.Rate;
                Sample(c, t, out double u, out double i);
                BitConverter.TryWriteBytes(new Span<byte>(data, (int)(k * 8), 4), (float)u);
                BitConverter.TryWriteBytes(new Span<byte>(data, (int)(k * 8 + 4), 4), (float)i);
            }
            c.Delivered += pending;
            c.Overflow = false;
            if (!BitConverter.IsLittleEndian) throw new ScpiError(-300, "Device-specific error");
            string len = data.Length.ToString(Scpi.Inv);
            byte[] head = Encoding.ASCII.GetBytes("#" + len.Length.ToString(Scpi.Inv) + len);
            var block = new byte[head.Length + data.Length];
            Buffer.BlockCopy(head, 0, block, 0, head.Length);
            Buffer.BlockCopy(data, 0, block, head.Length, data.Length);
            return block;
        }
    }
}
