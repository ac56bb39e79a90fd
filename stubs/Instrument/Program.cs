// Stand-in for the instrument: a TORNETRA-family 4-channel bench power supply that the program reaches through
// VISA with SCPI commands (see README.md in this folder).
// A plain TCP server on 127.0.0.1 (line-based SCPI, commands and replies end with LF); several clients may be
// connected at once and share one instrument state. Values are computed from time and from what was set.
//
// Usage: dotnet run --project stubs/Instrument [-- --port N] [--exit-with-stdin]
//   env VISA_STUB_PORT (default 5025; 0 picks a free port), INSTRUMENT_HOST (default 127.0.0.1),
//   INSTRUMENT_IDN, INSTRUMENT_OPT, ... (see README.md). Prints "READY <port>" on stdout when listening.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace InstrumentStandIn
{
    /// <summary>
    /// Main reads the port and host from the environment and lets --port, --host and
    /// --exit-with-stdin override them. It then starts listening and prints READY with the port
    /// actually bound, which is the real port when 0 was asked. Each accepted client is served on
    /// its own background thread, and all clients share one Device. Serve splits incoming bytes at
    /// LF, drops a trailing CR and writes back any non-empty reply from Device.Execute.
    /// </summary>
    public static class Program
    {
        public static int Main(string[] args)
        {
            int port = Env.Int("VISA_STUB_PORT", 5025);
            string host = Env.Str("INSTRUMENT_HOST", "127.0.0.1");
            bool exitWithStdin = false;
            for (int i = 0; i < args.Length; i++)
            {
                if (args[i] == "--port" && i + 1 < args.Length) port = int.Parse(args[++i]);
                else if (args[i] == "--host" && i + 1 < args.Length) host = args[++i];
                else if (args[i] == "--exit-with-stdin") exitWithStdin = true;
            }

            var device = new Device();
            var listener = new TcpListener(IPAddress.Parse(host), port);
            try
            {
                listener.Start();
            }
            catch (SocketException ex)
            {
                Console.Error.WriteLine("Instrument stand-in: cannot listen on " + host + ":" + port + ": " + ex.Message);
                return 1;
            }
            int actual = ((IPEndPoint)listener.LocalEndpoint).Port;
            Console.WriteLine("READY " + actual);
            Console.Out.Flush();
            Log("listening on " + host + ":" + actual + " as " + device.Identity);

            if (exitWithStdin)
            {
                var watcher = new Thread(() =>
                {
                    try { Console.In.ReadToEnd(); } catch { }
                    Log("stdin closed, exiting");
                    Environment.Exit(0);
                }) { IsBackground = true };
                watcher.Start();
            }

            while (true)
            {
                TcpClient client;
                try { client = listener.AcceptTcpClient(); }
                catch (SocketException) { continue; }
                var t = new Thread(() => Serve(device, client)) { IsBackground = true };
                t.Start();
            }
        }

        internal static void Log(string msg)
        {
            if (Env.Str("INSTRUMENT_QUIET", "") == "1") return;
            Console.Error.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") + " instrument: " + msg);
        }

        private static void Serve(Device device, TcpClient client)
        {
            string who = client.Client.RemoteEndPoint?.ToString() ?? "?";
            Log("client " + who + " connected");
            try
            {
                client.NoDelay = true;
                using (client)
                using (var stream = client.GetStream())
                {
                    var line = new MemoryStream();
                    var buf = new byte[8192];
                    while (true)
                    {
                        int n = stream.Read(buf, 0, buf.Length);
                        if (n <= 0) break;
                        for (int i = 0; i < n; i++)
                        {
                            byte b = buf[i];
                            if (b == (byte)'\n')
                            {
                                string text = Encoding.Latin1.GetString(line.ToArray()).TrimEnd('\r');
                                line.SetLength(0);
                                byte[] reply = device.Execute(text);
                                if (reply != null && reply.Length > 0) stream.Write(reply, 0, reply.Length);
                            }
                            else
                            {
                                line.WriteByte(b);
                            }
                        }
                    }
                }
            }
            catch (IOException) { }
            catch (SocketException) { }
            catch (ObjectDisposedException) { }
            Log("client " + who + " disconnected");
        }
    }

    internal static class Env
    {
        public static string Str(string name, string def)
        {
            string v = Environment.GetEnvironmentVariable(name);
            return string.IsNullOrEmpty(v) ? def : v;
        }

        public static int Int(string name, int def)
        {
            return int.TryParse(Environment.GetEnvironmentVariable(name), out int v) ? v : def;
        }

        public static double Dbl(string name, double def)
        {
            return double.TryParse(Environment.GetEnvironmentVariable(name), System.Globalization.NumberStyles.Float,
                System.Globalization.CultureInfo.InvariantCulture, out double v) ? v : def;
        }
    }
}
