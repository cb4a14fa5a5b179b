// Stand-in for a fiscal printer: the launcher. Starts socat with a pseudo-terminal whose name is the one
// the fiscal library opens (e.g. COM7 in the working directory, since the library opens "COM" & port) and
// this stand-in on its far side, and collects what the stand-in reports.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Runtime.InteropServices;
using System.Threading;

namespace FiscalPrinterStandIn
{
    public sealed class ImpresoraFiscalSimulada : IDisposable
    {
        readonly Process socat;
        readonly List<string> registro = new List<string>();

        /// <summary>Raised for each line the stand-in reports (what it received and answered).</summary>
        public event Action<string> Linea;

        public string Puerto { get; }

        public IList<string> Registro { get { lock (registro) return registro.ToArray(); } }

        /// <summary>
        /// Starts the stand-in on a pseudo-terminal named <paramref name="puerto"/> (a path; a relative one
        /// is taken from the working directory) and waits until it answers.
        /// </summary>
        public ImpresoraFiscalSimulada(string puerto, params string[] opciones)
        {
            PermitirPseudoterminal();
            Puerto = Path.GetFullPath(puerto);
            var exe = typeof(ImpresoraFiscalSimulada).Assembly.Location;
            var listo = new ManualResetEventSlim();
            File.Delete(Puerto);
            socat = new Process
            {
                StartInfo = new ProcessStartInfo("socat", $"pty,link={Puerto},raw,echo=0 \"EXEC:mono {exe} {string.Join(" ", opciones)}\"")
                {
                    UseShellExecute = false,
                    RedirectStandardError = true,
                },
            };
            socat.Start();
            // A thread of its own reads the stand-in's report (Mono's asynchronous process reads can stall).
            var lector = socat.StandardError;
            new Thread(() =>
            {
                try
                {
                    string linea;
                    while ((linea = lector.ReadLine()) != null)
                    {
                        if (linea == Impresora.Listo) { listo.Set(); continue; }
                        lock (registro) registro.Add(linea);
                        Linea?.Invoke(linea);
                    }
                }
                catch (Exception ex) when (ex is IOException || ex is ObjectDisposedException) { }
            }) { IsBackground = true }.Start();
            if (!listo.Wait(TimeSpan.FromSeconds(30)) || !SpinWait.SpinUntil(() => File.Exists(Puerto), 5000))
            {
                var estado = socat.HasExited ? "socat terminó con código " + socat.ExitCode : "socat sigue en marcha";
                Dispose();
                throw new InvalidOperationException($"la impresora fiscal simulada no arrancó en {Puerto} ({estado}): " + string.Join(" / ", Registro));
            }
        }

        public void Dispose()
        {
            if (!socat.HasExited) socat.Kill();
            socat.WaitForExit(5000);
            socat.Dispose();
            File.Delete(Puerto);
        }

        [DllImport("__Internal")]
        static extern void mono_dllmap_insert(IntPtr assembly, string dll, string func, string tdll, string tfunc);

        static bool permitido;

        /// <summary>
        /// Mono 6.8 opens a serial port by setting its DTR and RTS lines, and fails on a pseudo-terminal,
        /// which has none (kernels from 5.13 answer ENOTTY, which Mono 6.8 does not take as "no modem
        /// lines"; later Mono versions do). In this process, Mono's native set_signal is pointed at a libc
        /// function that changes nothing, so the port opens as later Mono versions open it.
        /// </summary>
        public static void PermitirPseudoterminal()
        {
            if (permitido || Type.GetType("Mono.Runtime") == null) return;
            mono_dllmap_insert(IntPtr.Zero, "MonoPosixHelper", "set_signal", "libMonoPosixHelper.so", "getpid");
            permitido = true;
        }
    }
}
