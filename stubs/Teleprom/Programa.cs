// Stand-in for the TELEPROM click-to-dial server, which can't be had here: the account screens send a GET to the URL in
// the URLTeleprom parameter with the phone number appended. This small server, on this machine, answers each GET
// with 200 and records the number asked for (the text after the last '=' or '/' of the request) as one line of its
// log file. Usage: TelepromStandIn.exe <port> <log file>
using System;
using System.IO;
using System.Net;
using System.Text;

namespace TelepromStandIn
{
    public static class Programa
    {
        public static int Main(string[] args)
        {
            int puerto = args.Length > 0 ? int.Parse(args[0]) : 8089;
            string registro = args.Length > 1 ? args[1] : "teleprom.log";
            using (var servidor = new Servidor(puerto, registro))
            {
                servidor.Iniciar();
                Console.WriteLine("teleprom: escuchando en http://127.0.0.1:" + puerto + "/");
                while (true) servidor.AtenderUno();
            }
        }
    }

    /// <summary>The listener: each request's number is appended to the log and answered with OK.</summary>
    public sealed class Servidor : IDisposable
    {
        private readonly HttpListener _listener = new HttpListener();
        private readonly string _registro;

        public Servidor(int puerto, string registro)
        {
            _registro = registro;
            _listener.Prefixes.Add("http://127.0.0.1:" + puerto + "/");
        }

        public void Iniciar() => _listener.Start();

        public string AtenderUno()
        {
            HttpListenerContext ctx = _listener.GetContext();
            string url = Uri.UnescapeDataString(ctx.Request.Url.PathAndQuery);
            string numero = url.Substring(Math.Max(url.LastIndexOf('='), url.LastIndexOf('/')) + 1);
            File.AppendAllText(_registro, numero + Environment.NewLine);
            byte[] cuerpo = Encoding.UTF8.GetBytes("LLAMANDO " + numero);
            ctx.Response.StatusCode = 200;
            ctx.Response.OutputStream.Write(cuerpo, 0, cuerpo.Length);
            ctx.Response.Close();
            return numero;
        }

        public void Dispose() => _listener.Close();
    }
}
