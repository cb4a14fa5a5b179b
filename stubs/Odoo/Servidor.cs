// Stand-in for the Odoo web shop that CysaBex's SincronizarOdoo reads (GET {BaseURL}/{endpoint}?token=...): a small
// HTTP server on this machine. Each endpoint (partners, products) is answered with the file <endpoint>.json of the
// folder it serves, as the shop would answer it ({"code":200,"message":"...","data":{"partners":[...]}}). A request
// whose token is not the configured one gets {"code":401,...}; an endpoint without a file gets HTTP 404.
// Run: mono OdooStandIn.exe <url prefix, e.g. http://127.0.0.1:8069/> <folder> <token>; the parameter
// CysabexSincroOdooTokenBaseURL then names the prefix (without the last slash) and CysabexSincroOdooToken the token.
using System;
using System.IO;
using System.Net;
using System.Text;
using System.Threading;

namespace OdooStandIn
{
    public sealed class Servidor : IDisposable
    {
        readonly HttpListener _listener = new HttpListener();
        readonly string _carpeta;
        readonly string _token;
        readonly Thread _hilo;

        public Servidor(string prefijo, string carpeta, string token)
        {
            _carpeta = carpeta;
            _token = token;
            _listener.Prefixes.Add(prefijo.EndsWith("/") ? prefijo : prefijo + "/");
            _listener.Start();
            _hilo = new Thread(Atender) { IsBackground = true };
            _hilo.Start();
        }

        void Atender()
        {
            while (_listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = _listener.GetContext(); }
                catch (HttpListenerException) { return; }
                catch (ObjectDisposedException) { return; }
                try { Responder(ctx); }
                finally { ctx.Response.Close(); }
            }
        }

        void Responder(HttpListenerContext ctx)
        {
            string endpoint = ctx.Request.Url.AbsolutePath.Trim('/');
            string archivo = Path.Combine(_carpeta, endpoint + ".json");
            string cuerpo;
            if (ctx.Request.QueryString["token"] != _token)
                cuerpo = "{\"code\":401,\"message\":\"Token inválido\",\"data\":{}}";
            else if (endpoint.IndexOfAny(new[] { '/', '\\', '.' }) >= 0 || !File.Exists(archivo))
            {
                ctx.Response.StatusCode = 404;
                return;
            }
            else
                cuerpo = File.ReadAllText(archivo, Encoding.UTF8);
            byte[] bytes = Encoding.UTF8.GetBytes(cuerpo);
            ctx.Response.ContentType = "application/json; charset=utf-8";
            ctx.Response.ContentLength64 = bytes.Length;
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
        }

        public void Dispose()
        {
            _listener.Stop();
            _listener.Close();
        }

        static void Main(string[] args)
        {
            if (args.Length != 3)
            {
                Console.Error.WriteLine("uso: OdooStandIn <prefijo url> <carpeta> <token>");
                Environment.Exit(2);
            }
            using (new Servidor(args[0], args[1], args[2]))
            {
                Console.WriteLine("Odoo stand-in en " + args[0] + " sirviendo " + args[1]);
                Thread.Sleep(Timeout.Infinite);
            }
        }
    }
}
